' For every row in the grid grdinfo, builds a ClsTbEncryptDecryptData.InfoTable record by copying
' each Reference_* cell, encrypting it with ClsDataBase._Set_ValueEncrypt and then decrypting that
' ciphertext with ClsDataBase._Set_ValueDecrypt, so each of the 23 fields holds its reference,
' encrypted and decrypted values side by side. Both calls take the row's Id_TbMantaghe (9999 when
' null), the form's _Default_Type_Descrypt and the fixed _BlogSky page type. The finished record
' goes to FrmInsertLicenseKey_For_Site._Validation, after that form's shared
' _Default_Type_Descrypt is set. Rows that pass are inserted when ID_TbEncryptDecrypt was null and
' updated otherwise. After all rows, _LoadData(False) reloads the form.
Imports System.Xml.XPath
Imports misarel.ClsGlobal

Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

#Region "BtnDescryptAll_Asc_Click"

    ''' <summary>
    ''' Click handler for the BtnDescryptAll command-bar button; it handles every grid row in one
    ''' pass with no confirmation step and no early exit, so a row that fails to save only raises a
    ''' message and the loop moves on to the next row. Neither sender nor the event arguments are
    ''' read.
    ''' </summary>
    Private Sub BtnDescryptAll_Asc_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDescryptAll.Click

        ' Each iteration builds a fresh record from one row's cells, so no field value carries
        ' over from a previous row. With an empty grid the body never runs and only the reload at
        ' the end takes place.
        For Each _Row As Janus.Windows.GridEX.GridEXRow In grdinfo.GetRows
            ' New record for this row; every field set below comes only from this row's cells and
            ' from the form's _Default_Type_Descrypt.
            Dim _TbEncryptDecrypt As New ClsTbEncryptDecryptData.InfoTable
            ' A DBNull cell becomes String.Empty, so the encrypt call below never receives DBNull;
            ' a cell holding a value is assigned as IIf returns it, with no conversion done in
            ' this method.
            _TbEncryptDecrypt._Reference_EndDateLicense_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value)
            ' The second argument is the row's Id_TbMantaghe passed through CInt, or 9999 when
            ' that cell is DBNull: a row with Id_TbMantaghe = 12 passes 12, a row with an empty
            ' cell passes 9999. A value CInt cannot convert raises an exception that is not caught
            ' here, which ends the whole loop for the remaining rows. The other arguments (empty
            ' string, True, _Default_Type_Descrypt, _BlogSky) are the same for every field and
            ' row.
            _TbEncryptDecrypt._Encrypt_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_EndDateLicense_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            ' Decrypts the ciphertext just produced, using exactly the same argument list as the
            ' encrypt call above, so the Decrypt field comes from the same settings as the Encrypt
            ' field. Whenever one of the two argument lists is changed, the other has to change
            ' with it. This pairing repeats in every group below.
            _TbEncryptDecrypt._Decrypt_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_EndDateLicense_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' Date_Max follows the same three steps: Reference from the grid (empty on DBNull),
            ' Encrypt from Reference, Decrypt from Encrypt. Each group reads only its own
            ' Reference column plus Id_TbMantaghe, so the groups could be reordered without
            ' changing the record.
            _TbEncryptDecrypt._Reference_Date_Max_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Date_Max_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Date_Max_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' Every Reference column name equals the record field name without its leading
            ' underscore; a new field therefore needs a grid column with the matching name and its
            ' own three assignments in this block.
            _TbEncryptDecrypt._Reference_Date_Max_For_Edition_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Date_Max_For_Edition_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' Relation is encrypted with the same Id_TbMantaghe value as the other fields of the
            ' row, so all 23 fields of one row share that integer argument.
            _TbEncryptDecrypt._Reference_Relation_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Relation_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Relation_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Relation_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' The Form580 fields come in two sets, One and Two, each with Name, Family and Post,
            ' and both sets are handled identically.
            _TbEncryptDecrypt._Reference_Form580_NameOne_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_NameOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_NameOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' FamilyOne, like NameOne, is read as text and passed to encryption without any format
            ' check here.
            _TbEncryptDecrypt._Reference_Form580_FamilyOne_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_FamilyOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_FamilyOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' PostOne completes the first Form580 set.
            _TbEncryptDecrypt._Reference_Form580_PostOne_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_PostOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_PostOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' Start of the second Form580 set; it uses its own columns (suffix Two) and never
            ' copies values from the first set.
            _TbEncryptDecrypt._Reference_Form580_NameTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_NameTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_NameTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' FamilyTwo follows the same read, encrypt, decrypt order, with Decrypt always taken
            ' from this field's own Encrypt value.
            _TbEncryptDecrypt._Reference_Form580_FamilyTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_FamilyTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' PostTwo completes the second Form580 set.
            _TbEncryptDecrypt._Reference_Form580_PostTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Form580_PostTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Form580_PostTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' The Misarel set (Name, Family, Post) uses the same three-step pattern and the same
            ' shared arguments.
            _TbEncryptDecrypt._Reference_NameMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_NameMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_NameMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_NameMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_NameMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' FamilyMisarel, read as text with String.Empty standing in for DBNull.
            _TbEncryptDecrypt._Reference_FamilyMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_FamilyMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_FamilyMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' PostMisarel completes the Misarel set.
            _TbEncryptDecrypt._Reference_PostMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_PostMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_PostMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_PostMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_PostMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' The Riasat set (Name, Family, Post) is handled the same way as the Misarel set.
            _TbEncryptDecrypt._Reference_NameRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_NameRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_NameRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_NameRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_NameRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' FamilyRiasat, same pattern as NameRiasat.
            _TbEncryptDecrypt._Reference_FamilyRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_FamilyRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_FamilyRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' PostRiasat completes the Riasat set.
            _TbEncryptDecrypt._Reference_PostRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_PostRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_PostRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_PostRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_PostRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' IP is treated as plain text like every other field: this method checks no format,
            ' and an empty cell goes to encryption as String.Empty.
            _TbEncryptDecrypt._Reference_IP_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_IP_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_IP_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_IP_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_IP_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_IP_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_IP_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' IS_Main is taken from the grid as it stands and is not converted to a Boolean in
            ' this method before encryption.
            _TbEncryptDecrypt._Reference_IS_Main_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_IS_Main_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_IS_Main_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' MaxValue is likewise encrypted as the cell's value without any numeric conversion or
            ' range check in this method.
            _TbEncryptDecrypt._Reference_MaxValue_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_MaxValue_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_MaxValue_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' NameComputer, read, encrypted and decrypted like the other fields.
            _TbEncryptDecrypt._Reference_NameComputer_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_NameComputer_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_NameComputer_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_NameComputer_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_NameComputer_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' Region is a separate column from Id_TbMantaghe: Region's value is the text being
            ' encrypted, while Id_TbMantaghe is only passed as the integer argument.
            _TbEncryptDecrypt._Reference_Region_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_Region_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_Region_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_Region_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_Region_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_Region_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_Region_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' TypeDataBase is encrypted as row data; it is separate from the
            ' ClsGlobal._TypeDataBase.None argument passed to Insert and Update below.
            _TbEncryptDecrypt._Reference_TypeDataBase_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_TypeDataBase_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_TypeDataBase_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_TypeDataBase_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_TypeDataBase_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

            ' VersionSoftware is the last of the 23 field groups; after this every Reference,
            ' Encrypt and Decrypt field of the record is filled.
            _TbEncryptDecrypt._Reference_VersionSoftware_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, _Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value)
            _TbEncryptDecrypt._Encrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(_TbEncryptDecrypt._Reference_VersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
            _TbEncryptDecrypt._Decrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_TbEncryptDecrypt._Encrypt_VersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row.Cells("Id_TbMantaghe").Value) = True, 9999, _Row.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)


            ' A null ID becomes -1, the marker that selects Insert over Update below: a row with
            ' no ID is inserted, while a row whose ID is 5 updates record 5.
            _TbEncryptDecrypt._ID_TbEncryptDecrypt = IIf(IsDBNull(_Row.Cells("ID_TbEncryptDecrypt").Value) = True, -1, _Row.Cells("ID_TbEncryptDecrypt").Value)

            ' The other form's shared _Default_Type_Descrypt is assigned before its _Validation is
            ' called, so anything in that form that reads the field while validating sees the same
            ' value used here for encryption.
            FrmInsertLicenseKey_For_Site._Default_Type_Descrypt = _Default_Type_Descrypt
            ' A row that fails validation is skipped silently: nothing is saved and no message is
            ' shown, unlike a failed save.
            If FrmInsertLicenseKey_For_Site._Validation(_TbEncryptDecrypt, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky) = True Then

                ' Chooses Insert or Update by the -1 marker set from a null ID above.
                If _TbEncryptDecrypt._ID_TbEncryptDecrypt = -1 Then
                    ' The ID returned by Insert replaces -1 in the record; if Insert itself
                    ' returns -1, the check below reports the row as failed.
                    _TbEncryptDecrypt._ID_TbEncryptDecrypt = New ClsTbEncryptDecryptAccess().Insert(_TbEncryptDecrypt, ClsGlobal._TypeDataBase.None, "")
                Else
                    ' Update returns a Boolean: True keeps the existing ID, False turns it into
                    ' -1, so a single check below covers both a failed insert and a failed update.
                    _TbEncryptDecrypt._ID_TbEncryptDecrypt = IIf(New ClsTbEncryptDecryptAccess().Update(_TbEncryptDecrypt, ClsGlobal._TypeDataBase.None, "") = True, _TbEncryptDecrypt._ID_TbEncryptDecrypt, -1)
                End If

                ' Reached only for rows that passed validation, so -1 here always means the save
                ' step failed.
                If _TbEncryptDecrypt._ID_TbEncryptDecrypt = -1 Then
                    ' Row.Position is zero-based, so adding 1 shows a one-based row number: the
                    ' first row (Position 0) is reported as 1. The message box is modal, so with
                    ' several failing rows the user closes one box per row before the loop
                    ' continues.
                    MsgBox("خطا در ثبت اطلاعات ردیف " & (_Row.Position + 1), MsgBoxStyle.Critical, "")
                End If

            End If

        Next

        ' Runs once after all rows, even when no row passed validation or every save failed, so
        ' the form reloads after any click.
        _LoadData(False)

    End Sub

#End Region

End Class
