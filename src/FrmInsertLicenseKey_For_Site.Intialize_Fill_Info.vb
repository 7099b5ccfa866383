' Prepares and reads the license-key entry form. _Intialize binds lookup lists to the region and
' database-type combos. _Fill_Info copies every field on the form into one
' ClsTbEncryptDecryptData.InfoTable record. Each item on the form appears in three parallel
' controls, named Reference, Encrypt and Decrypt, and _Fill_Info carries all three over along with
' an update flag for each. _Intialize needs to run before _Fill_Info, because the SelectedValue
' reads of CmbReferenceRegion and CmbReferenceTypeDataBase depend on the data sources and
' ValueMember set there. The Imports of ClsTbEncryptDecryptData is what lets InfoTable be named
' unqualified in the function's signature.
Imports misarel.ClsTbEncryptDecryptData

Partial Public Class FrmInsertLicenseKey_For_Site
    Inherits System.Windows.Forms.Form

#Region "Intialize"
    ''' <summary>
    ''' Binds the data sources of the region combos and the reference database-type combo.
    ''' _Fill_Info later reads the Reference combos set up here through SelectedValue, so they only
    ''' yield meaningful ids after this method has run.
    ''' </summary>
    Public Sub _Intialize()
        ' Each region combo gets its own ClsDomain instance rather than one shared object. With a
        ' shared data source, WinForms would give both combos the same binding position, so
        ' picking a region in one would also change the other.
        Me.CmbMantaghe.DataSource = New ClsDomain(ClsGlobal._Enum._Manategh, False)
        ' ValueMember makes Id_Domain what SelectedValue returns, while DisplayMember makes
        ' Name_Domain the text the user sees.
        Me.CmbMantaghe.ValueMember = "Id_Domain"
        Me.CmbMantaghe.DisplayMember = "Name_Domain"

        ' Uses the same domain list as CmbMantaghe but builds it again, so that CmbReferenceRegion
        ' keeps an independent selection. Its SelectedValue becomes
        ' _Reference_Region_TbEncryptDecrypt in _Fill_Info.
        Me.CmbReferenceRegion.DataSource = New ClsDomain(ClsGlobal._Enum._Manategh, False)
        Me.CmbReferenceRegion.ValueMember = "Id_Domain"
        Me.CmbReferenceRegion.DisplayMember = "Name_Domain"

        Dim RowDev As DataRow
        ' Builds a lookup table by hand in memory instead of loading it, giving the fixed set of
        ' database types the user may pick for the reference value.
        Dim TbDev As New DataTable("TbTypeDataBase")
        ' Columns added with only a name default to the String type, so the ids below are stored
        ' as text. Assigning 11 stores "11", and SelectedValue later returns the string "11", not
        ' an integer.
        TbDev.Columns.Add("Id_Domain")
        TbDev.Columns.Add("Name_Domain")

        ' Row order sets the order of the list items. Id 11 appears first and becomes the
        ' selection when the table is bound, followed by 1 and then 2.
        RowDev = TbDev.NewRow
        RowDev.Item("Id_Domain") = 11
        RowDev.Item("Name_Domain") = "نامحدود تک رایانه"
        TbDev.Rows.Add(RowDev)

        RowDev = TbDev.NewRow
        RowDev.Item("Id_Domain") = 1
        RowDev.Item("Name_Domain") = "نامحدود چند رایانه ای"
        TbDev.Rows.Add(RowDev)

        RowDev = TbDev.NewRow
        RowDev.Item("Id_Domain") = 2
        RowDev.Item("Name_Domain") = "محدود تک رایانه"
        TbDev.Rows.Add(RowDev)

        ' The three rows become the combo's items. Until the user changes the selection,
        ' SelectedValue is the first row's id, "11".
        Me.CmbReferenceTypeDataBase.DataSource = TbDev
        Me.CmbReferenceTypeDataBase.ValueMember = "Id_Domain"
        Me.CmbReferenceTypeDataBase.DisplayMember = "Name_Domain"
    End Sub

#End Region

#Region "Fill_Info"
    ''' <summary>
    ''' Reads the current state of every control in the three columns and returns a new InfoTable.
    ''' It does not alter the controls, so calling it twice gives two independent records holding
    ''' the same values.
    ''' </summary>
    Public Function _Fill_Info() As InfoTable
        ' The object is created fresh on each call, so values from an earlier call never carry
        ' over into this one.
        Dim _Clstb As New ClsTbEncryptDecryptData.InfoTable
        ' SelectedValue is typed Object. When no item is selected it is Nothing, and that Nothing
        ' is what the property receives.
        _Clstb._Reference_Region_TbEncryptDecrypt = Me.CmbReferenceRegion.SelectedValue
        ' The Encrypt member of every group is read as plain text from a TextBox, whatever control
        ' type its Reference and Decrypt partners use.
        _Clstb._Encrypt_Region_TbEncryptDecrypt = Me.TxtEncryptRegion.Text
        _Clstb._Decrypt_Region_TbEncryptDecrypt = Me.CmbDecryptRegion.SelectedValue
        ' Every Update flag in this method is set to _Yes. The returned record therefore marks all
        ' fields in all three columns as changed, regardless of which ones the user actually
        ' edited.
        _Clstb._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Each group that follows repeats the same six assignments: the Reference, Encrypt and
        ' Decrypt values for one item, then the three update flags for that item.
        _Clstb._Reference_NameComputer_TbEncryptDecrypt = Me.TxtReferenceNameComputer.Text
        _Clstb._Encrypt_NameComputer_TbEncryptDecrypt = Me.TxtEncryptNameComputer.Text
        _Clstb._Decrypt_NameComputer_TbEncryptDecrypt = Me.TxtDecryptNameComputer.Text
        _Clstb._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Text values are copied exactly as typed, with no trimming or validation, so an empty box
        ' yields an empty string.
        _Clstb._Reference_IP_TbEncryptDecrypt = Me.TxtReferenceIP.Text
        _Clstb._Encrypt_IP_TbEncryptDecrypt = Me.TxtEncryptIP.Text
        _Clstb._Decrypt_IP_TbEncryptDecrypt = Me.TxtDecryptIP.Text
        _Clstb._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_EndDateLicense_TbEncryptDecrypt = Me.TxtReferenceEndDateLicense.Text
        _Clstb._Encrypt_EndDateLicense_TbEncryptDecrypt = Me.TxtEncryptEndDateLicense.Text
        _Clstb._Decrypt_EndDateLicense_TbEncryptDecrypt = Me.TxtDecryptEndDateLicense.Text
        _Clstb._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_VersionSoftware_TbEncryptDecrypt = Me.TxtReferenceVersionSoftware.Text
        _Clstb._Encrypt_VersionSoftware_TbEncryptDecrypt = Me.TxtEncryptVersionSoftware.Text
        _Clstb._Decrypt_VersionSoftware_TbEncryptDecrypt = Me.TxtDecryptVersionSoftware.Text
        _Clstb._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' NumericUpDown.Value is a Decimal, so the MaxValue Reference and Decrypt values arrive as
        ' Decimal while the Encrypt value arrives as text. Any conversion to the property's type
        ' happens implicitly at the assignment.
        _Clstb._Reference_MaxValue_TbEncryptDecrypt = Me.NumReferenceMaxValue.Value
        _Clstb._Encrypt_MaxValue_TbEncryptDecrypt = Me.TxtEncryptMaxValue.Text
        _Clstb._Decrypt_MaxValue_TbEncryptDecrypt = Me.NumDecryptMaxValue.Value
        _Clstb._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Reads the combo bound in _Intialize, which yields the id string of the chosen row. For
        ' example, selecting the third row gives "2".
        _Clstb._Reference_TypeDataBase_TbEncryptDecrypt = Me.CmbReferenceTypeDataBase.SelectedValue
        _Clstb._Encrypt_TypeDataBase_TbEncryptDecrypt = Me.TxtEncryptTypeDataBase.Text
        _Clstb._Decrypt_TypeDataBase_TbEncryptDecrypt = Me.CmbDecryptTypeDataBase.SelectedValue
        _Clstb._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' IS_Main, like MaxValue and Relation, comes from NumericUpDown controls, so its value
        ' stays within those controls' Minimum and Maximum settings.
        _Clstb._Reference_IS_Main_TbEncryptDecrypt = Me.NumReferenceIS_Main.Value
        _Clstb._Encrypt_IS_Main_TbEncryptDecrypt = Me.TxtEncryptIS_Main.Text
        _Clstb._Decrypt_IS_Main_TbEncryptDecrypt = Me.NumDecryptIS_Main.Value
        _Clstb._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Date fields are copied as text with no parsing, so a date in any format, or an empty
        ' box, passes through unchanged.
        _Clstb._Reference_Date_Max_TbEncryptDecrypt = Me.TxtReferenceDate_Max.Text
        _Clstb._Encrypt_Date_Max_TbEncryptDecrypt = Me.TxtEncryptDate_Max.Text
        _Clstb._Decrypt_Date_Max_TbEncryptDecrypt = Me.TxtDecryptDate_Max.Text
        _Clstb._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Date_Max_For_Edition_TbEncryptDecrypt = Me.TxtReferenceDate_Max_For_Edition.Text
        _Clstb._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = Me.TxtEncryptDate_Max_For_Edition.Text
        _Clstb._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = Me.TxtDecryptDate_Max_For_Edition.Text
        _Clstb._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Relation follows the same NumericUpDown-plus-TextBox pattern as MaxValue and IS_Main,
        ' giving Decimal Reference and Decrypt values around a text Encrypt value.
        _Clstb._Reference_Relation_TbEncryptDecrypt = Me.NumReferenceRelation.Value
        _Clstb._Encrypt_Relation_TbEncryptDecrypt = Me.TxtEncryptRelation.Text
        _Clstb._Decrypt_Relation_TbEncryptDecrypt = Me.NumDecryptRelation.Value
        _Clstb._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_AddressDownloadReportOne_TbEncryptDecrypt = Me.TxtReferenceAddressDownloadReportOne.Text
        _Clstb._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = Me.TxtEncryptAddressDownloadReportOne.Text
        _Clstb._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = Me.TxtDecryptAddressDownloadReportOne.Text
        _Clstb._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = Me.TxtReferenceAddressDownloadSoftwareOne.Text
        _Clstb._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = Me.TxtEncryptAddressDownloadSoftwareOne.Text
        _Clstb._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = Me.TxtDecryptAddressDownloadSoftwareOne.Text
        _Clstb._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = Me.TxtReferenceAddressDownloadReportTwo.Text
        _Clstb._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = Me.TxtEncryptAddressDownloadReportTwo.Text
        _Clstb._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = Me.TxtDecryptAddressDownloadReportTwo.Text
        _Clstb._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = Me.TxtReferenceAddressDownloadSoftwareTwo.Text
        _Clstb._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = Me.TxtEncryptAddressDownloadSoftwareTwo.Text
        _Clstb._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = Me.TxtDecryptAddressDownloadSoftwareTwo.Text
        _Clstb._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' Radio buttons supply a Boolean here. The value is True when this option is checked and
        ' False otherwise, including when a sibling option in the same group is checked instead.
        _Clstb._Reference_DirectFromAddressDownload_TbEncryptDecrypt = Me.RdoIsReferenceDirectFromAddressDownload.Checked
        _Clstb._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = Me.TxtEncryptDirectFromAddressDownload.Text
        _Clstb._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = Me.RdoIsDecryptDirectFromAddressDownload.Checked
        _Clstb._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_CaptionVersionSoftware_TbEncryptDecrypt = Me.TxtReferenceCaptionVersionSoftware.Text
        _Clstb._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = Me.TxtEncryptCaptionVersionSoftware.Text
        _Clstb._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = Me.TxtDecryptCaptionVersionSoftware.Text
        _Clstb._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' The Form580 groups read a first and a second set of name, family and post fields.
        ' Controls whose names end in One map to the One properties, and those ending in Two map
        ' to the Two properties.
        _Clstb._Reference_Form580_NameOne_TbEncryptDecrypt = Me.TxtReferenceNameOne.Text
        _Clstb._Encrypt_Form580_NameOne_TbEncryptDecrypt = Me.TxtEncryptNameOne.Text
        _Clstb._Decrypt_Form580_NameOne_TbEncryptDecrypt = Me.TxtDecryptNameOne.Text
        _Clstb._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Form580_FamilyOne_TbEncryptDecrypt = Me.TxtReferenceFamilyOne.Text
        _Clstb._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = Me.TxtEncryptFamilyOne.Text
        _Clstb._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = Me.TxtDecryptFamilyOne.Text
        _Clstb._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Form580_PostOne_TbEncryptDecrypt = Me.TxtReferencePostOne.Text
        _Clstb._Encrypt_Form580_PostOne_TbEncryptDecrypt = Me.TxtEncryptPostOne.Text
        _Clstb._Decrypt_Form580_PostOne_TbEncryptDecrypt = Me.TxtDecryptPostOne.Text
        _Clstb._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Form580_NameTwo_TbEncryptDecrypt = Me.TxtReferenceNameTwo.Text
        _Clstb._Encrypt_Form580_NameTwo_TbEncryptDecrypt = Me.TxtEncryptNameTwo.Text
        _Clstb._Decrypt_Form580_NameTwo_TbEncryptDecrypt = Me.TxtDecryptNameTwo.Text
        _Clstb._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Form580_FamilyTwo_TbEncryptDecrypt = Me.TxtReferenceFamilyTwo.Text
        _Clstb._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = Me.TxtEncryptFamilyTwo.Text
        _Clstb._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = Me.TxtDecryptFamilyTwo.Text
        _Clstb._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_Form580_PostTwo_TbEncryptDecrypt = Me.TxtReferencePostTwo.Text
        _Clstb._Encrypt_Form580_PostTwo_TbEncryptDecrypt = Me.TxtEncryptPostTwo.Text
        _Clstb._Decrypt_Form580_PostTwo_TbEncryptDecrypt = Me.TxtDecryptPostTwo.Text
        _Clstb._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' The Misarel and Riasat groups follow the same name, family and post layout as the
        ' Form580 pairs, each with its own Reference, Encrypt and Decrypt controls.
        _Clstb._Reference_NameMisarel_TbEncryptDecrypt = Me.TxtReferenceNameMisarel.Text
        _Clstb._Encrypt_NameMisarel_TbEncryptDecrypt = Me.TxtEncryptNameMisarel.Text
        _Clstb._Decrypt_NameMisarel_TbEncryptDecrypt = Me.TxtDecryptNameMisarel.Text
        _Clstb._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_FamilyMisarel_TbEncryptDecrypt = Me.TxtReferenceFamilyMisarel.Text
        _Clstb._Encrypt_FamilyMisarel_TbEncryptDecrypt = Me.TxtEncryptFamilyMisarel.Text
        _Clstb._Decrypt_FamilyMisarel_TbEncryptDecrypt = Me.TxtDecryptFamilyMisarel.Text
        _Clstb._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_PostMisarel_TbEncryptDecrypt = Me.TxtReferencePostMisarel.Text
        _Clstb._Encrypt_PostMisarel_TbEncryptDecrypt = Me.TxtEncryptPostMisarel.Text
        _Clstb._Decrypt_PostMisarel_TbEncryptDecrypt = Me.TxtDecryptPostMisarel.Text
        _Clstb._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_NameRiasat_TbEncryptDecrypt = Me.TxtReferenceNameRiasat.Text
        _Clstb._Encrypt_NameRiasat_TbEncryptDecrypt = Me.TxtEncryptNameRiasat.Text
        _Clstb._Decrypt_NameRiasat_TbEncryptDecrypt = Me.TxtDecryptNameRiasat.Text
        _Clstb._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_FamilyRiasat_TbEncryptDecrypt = Me.TxtReferenceFamilyRiasat.Text
        _Clstb._Encrypt_FamilyRiasat_TbEncryptDecrypt = Me.TxtEncryptFamilyRiasat.Text
        _Clstb._Decrypt_FamilyRiasat_TbEncryptDecrypt = Me.TxtDecryptFamilyRiasat.Text
        _Clstb._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        _Clstb._Reference_PostRiasat_TbEncryptDecrypt = Me.TxtReferencePostRiasat.Text
        _Clstb._Encrypt_PostRiasat_TbEncryptDecrypt = Me.TxtEncryptPostRiasat.Text
        _Clstb._Decrypt_PostRiasat_TbEncryptDecrypt = Me.TxtDecryptPostRiasat.Text
        _Clstb._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes
        _Clstb._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes

        ' The record ID does not come from any control. Whatever _Nserial holds when this method
        ' runs becomes the ID, so a stale value there is carried into the record unchanged.
        _Clstb._ID_TbEncryptDecrypt = _Nserial

        ' Returns the filled object to the caller; nothing in this method saves or sends it
        ' anywhere.
        Return _Clstb
    End Function

#End Region


End Class
