' Copies the values of grdinfo's current row into the controls and fields of a FrmInsertLicenseKey
' form. The grid carries two columns for most settings: a value column that fills a control on the
' target form, and a matching ID_ column whose number goes into a paired _NSerial field. The
' target form therefore holds both the value it displays and the id that came with it. Every cell
' goes through IIf with IsDBNull, so a database null becomes a fixed default instead of reaching a
' control. The target form's _Intialize runs before anything is written.
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only grdinfo.CurrentRow is read, so if the grid has no current row, CurrentRow is Nothing
    ''' and the first cell read throws. IIf evaluates both branches, so each cell is read twice. IIf
    ''' also returns Object, so every assignment depends on implicit conversion to the target
    ''' property's type. A cell whose value cannot convert, such as letters going into a numeric
    ''' Value, throws at that line and leaves the earlier assignments in place.
    ''' </summary>
    Public Sub Fill_FrmInsertLicenseKey(ByRef _var_FrmInsertLicenseKey As FrmInsertLicenseKey, ByVal _Var_Type_Data_Proccess As ClsGlobal._TypeData_Proccess)
        ' Mantaghe
        _var_FrmInsertLicenseKey._Intialize()
        ' _Intialize is called just before this, so these assignments come after whatever it sets
        ' and are the values the form ends with. A null Id_TbMantaghe gives -1 both here and in
        ' _Mantaghe on the next line, so the combo box and the field always receive the same id.
        _var_FrmInsertLicenseKey.CmbMantaghe.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value), -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
        _var_FrmInsertLicenseKey._Mantaghe = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value), -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
        ' Region falls back to 0 rather than -1, while its serial from ID_Region on the next line
        ' falls back to -1. The combo box is selected by the Region value itself, not by its id.
        _var_FrmInsertLicenseKey.CmbRegion.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Region").Value), 0, grdinfo.CurrentRow.Cells("Region").Value)
        _var_FrmInsertLicenseKey._Nserial_Region = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Region").Value), -1, grdinfo.CurrentRow.Cells("ID_Region").Value)
        ' A null date becomes the fixed text 13000101, the same text used for both Date_Max boxes
        ' below, so none of the three date boxes is left empty.
        _var_FrmInsertLicenseKey.TxtEndDateLicense.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("EndDateLicense").Value), "13000101", grdinfo.CurrentRow.Cells("EndDateLicense").Value)
        ' Every _NSerial field takes -1 for a null ID_ column, so -1 is what the form receives
        ' whenever the grid has no id for that setting.
        _var_FrmInsertLicenseKey._Nserial_EndDateLicense = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value), -1, grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value)

        _var_FrmInsertLicenseKey.TxtDate_Max.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Date_Max").Value), "13000101", grdinfo.CurrentRow.Cells("Date_Max").Value)
        _var_FrmInsertLicenseKey._NSerial_Date_Max = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max").Value), -1, grdinfo.CurrentRow.Cells("ID_Date_Max").Value)
        _var_FrmInsertLicenseKey.TxtDate_Max_For_Edition.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value), "13000101", grdinfo.CurrentRow.Cells("Date_Max_For_Edition").Value)
        _var_FrmInsertLicenseKey._NSerial_Date_Max_For_Edition = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value), -1, grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value)
        ' The fallback here is the string "0", which implicit conversion turns into the control's
        ' numeric Value. A Relation cell that is not numeric would throw at this line.
        _var_FrmInsertLicenseKey.NumRelation.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Relation").Value), "0", grdinfo.CurrentRow.Cells("Relation").Value)

        ' IP falls back to the number 0, and VersionSoftware does the same below; in the text box
        ' this shows as the text "0". The name, post and address boxes fall back to an empty
        ' string instead.
        _var_FrmInsertLicenseKey.TxtIP.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("IP").Value), 0, grdinfo.CurrentRow.Cells("IP").Value)
        _var_FrmInsertLicenseKey._NSerial_IP = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IP").Value), -1, grdinfo.CurrentRow.Cells("ID_IP").Value)
        ' The One and Two sets of name, family and post keep their serials in _NSerial_Form580_
        ' fields, read from ID_Form580_ columns. The Misarel and Riasat sets below use plain ID_
        ' columns and _NSerial_ fields.
        _var_FrmInsertLicenseKey.TxtNameOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("NameOne").Value), "", grdinfo.CurrentRow.Cells("NameOne").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_NameOne = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_NameOne").Value)

        _var_FrmInsertLicenseKey.TxtFamilyOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("FamilyOne").Value), "", grdinfo.CurrentRow.Cells("FamilyOne").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_FamilyOne = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyOne").Value)
        _var_FrmInsertLicenseKey.TxtPostOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("PostOne").Value), "", grdinfo.CurrentRow.Cells("PostOne").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_PostOne = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_PostOne").Value)

        _var_FrmInsertLicenseKey.TxtNameTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("NameTwo").Value), "", grdinfo.CurrentRow.Cells("NameTwo").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_NameTwo = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_NameTwo").Value)
        _var_FrmInsertLicenseKey.TxtFamilyTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("FamilyTwo").Value), "", grdinfo.CurrentRow.Cells("FamilyTwo").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_FamilyTwo = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_FamilyTwo").Value)
        _var_FrmInsertLicenseKey.TxtPostTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("PostTwo").Value), "", grdinfo.CurrentRow.Cells("PostTwo").Value)
        _var_FrmInsertLicenseKey._NSerial_Form580_PostTwo = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value), -1, grdinfo.CurrentRow.Cells("ID_Form580_PostTwo").Value)

        _var_FrmInsertLicenseKey.TxtNameMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("NameMisarel").Value), "", grdinfo.CurrentRow.Cells("NameMisarel").Value)
        _var_FrmInsertLicenseKey._NSerial_NameMisarel = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameMisarel").Value), -1, grdinfo.CurrentRow.Cells("ID_NameMisarel").Value)
        _var_FrmInsertLicenseKey.TxtFamilyMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("FamilyMisarel").Value), "", grdinfo.CurrentRow.Cells("FamilyMisarel").Value)
        _var_FrmInsertLicenseKey._NSerial_FamilyMisarel = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value), -1, grdinfo.CurrentRow.Cells("ID_FamilyMisarel").Value)
        _var_FrmInsertLicenseKey.TxtPostMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("PostMisarel").Value), "", grdinfo.CurrentRow.Cells("PostMisarel").Value)
        _var_FrmInsertLicenseKey._NSerial_PostMisarel = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostMisarel").Value), -1, grdinfo.CurrentRow.Cells("ID_PostMisarel").Value)

        _var_FrmInsertLicenseKey.TxtNameRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("NameRiasat").Value), "", grdinfo.CurrentRow.Cells("NameRiasat").Value)
        _var_FrmInsertLicenseKey._NSerial_NameRiasat = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameRiasat").Value), -1, grdinfo.CurrentRow.Cells("ID_NameRiasat").Value)
        _var_FrmInsertLicenseKey.TxtFamilyRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("FamilyRiasat").Value), "", grdinfo.CurrentRow.Cells("FamilyRiasat").Value)
        _var_FrmInsertLicenseKey._NSerial_FamilyRiasat = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value), -1, grdinfo.CurrentRow.Cells("ID_FamilyRiasat").Value)
        _var_FrmInsertLicenseKey.TxtPostRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("PostRiasat").Value), "", grdinfo.CurrentRow.Cells("PostRiasat").Value)
        _var_FrmInsertLicenseKey._NSerial_PostRiasat = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_PostRiasat").Value), -1, grdinfo.CurrentRow.Cells("ID_PostRiasat").Value)

        ' IS_Main and MaxValue both fall back to 0 on numeric controls, while their serials fall
        ' back to -1 like the rest.
        _var_FrmInsertLicenseKey.NumIS_Main.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("IS_Main").Value), 0, grdinfo.CurrentRow.Cells("IS_Main").Value)
        _var_FrmInsertLicenseKey._NSerial_IS_Main = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IS_Main").Value), -1, grdinfo.CurrentRow.Cells("ID_IS_Main").Value)
        _var_FrmInsertLicenseKey.NumMaxValue.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("MaxValue").Value), 0, grdinfo.CurrentRow.Cells("MaxValue").Value)
        _var_FrmInsertLicenseKey._NSerial_MaxValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_MaxValue").Value), -1, grdinfo.CurrentRow.Cells("ID_MaxValue").Value)

        ' String.Empty gives the same result as the "" fallback used by the other text boxes.
        _var_FrmInsertLicenseKey.TxtNameComputer.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("NameComputer").Value), String.Empty, grdinfo.CurrentRow.Cells("NameComputer").Value)
        _var_FrmInsertLicenseKey._NSerial_NameComputer = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameComputer").Value), -1, grdinfo.CurrentRow.Cells("ID_NameComputer").Value)
        ' A null TypeDataBase selects the value 2, unlike the 0 used for Region and the -1 used
        ' for Mantaghe.
        _var_FrmInsertLicenseKey.CmbTypeDataBase.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("TypeDataBase").Value), 2, grdinfo.CurrentRow.Cells("TypeDataBase").Value)
        _var_FrmInsertLicenseKey._NSerial_TypeDataBase = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value), -1, grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value)

        _var_FrmInsertLicenseKey.TxtVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("VersionSoftware").Value), 0, grdinfo.CurrentRow.Cells("VersionSoftware").Value)
        _var_FrmInsertLicenseKey._NSerial_VersionSoftware = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value), -1, grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value)

        ' The One and Two sets each hold a report address and a software address, and all four
        ' default to an empty string.
        _var_FrmInsertLicenseKey.TxtAddressDownloadReportOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value), "", grdinfo.CurrentRow.Cells("AddressDownloadReportOne").Value)
        _var_FrmInsertLicenseKey._NSerial_AddressDownloadReportOne = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value), -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportOne").Value)
        _var_FrmInsertLicenseKey.TxtAddressDownloadSoftwareOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value), "", grdinfo.CurrentRow.Cells("AddressDownloadSoftwareOne").Value)
        _var_FrmInsertLicenseKey._NSerial_AddressDownloadSoftwareOne = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value), -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareOne").Value)

        _var_FrmInsertLicenseKey.TxtAddressDownloadReportTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value), "", grdinfo.CurrentRow.Cells("AddressDownloadReportTwo").Value)
        _var_FrmInsertLicenseKey._NSerial_AddressDownloadReportTwo = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value), -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadReportTwo").Value)
        _var_FrmInsertLicenseKey.TxtAddressDownloadSoftwareTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value), "", grdinfo.CurrentRow.Cells("AddressDownloadSoftwareTwo").Value)
        _var_FrmInsertLicenseKey._NSerial_AddressDownloadSoftwareTwo = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value), -1, grdinfo.CurrentRow.Cells("ID_AddressDownloadSoftwareTwo").Value)

        ' A null flag leaves the radio button unchecked, and a cell that is not null must convert
        ' to Boolean.
        _var_FrmInsertLicenseKey.RdoIsDirectFromAddressDownload.Checked = IIf(IsDBNull(grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value), False, grdinfo.CurrentRow.Cells("DirectFromAddressDownload").Value)
        _var_FrmInsertLicenseKey._NSerial_DirectFromAddressDownload = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value), -1, grdinfo.CurrentRow.Cells("ID_DirectFromAddressDownload").Value)

        ' This is the last pair copied. The method returns nothing and does not show the target
        ' form, so the caller decides when to display it.
        _var_FrmInsertLicenseKey.TxtCaptionVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value), "", grdinfo.CurrentRow.Cells("CaptionVersionSoftware").Value)
        _var_FrmInsertLicenseKey._NSerial_CaptionVersionSoftware = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value), -1, grdinfo.CurrentRow.Cells("ID_CaptionVersionSoftware").Value)
    End Sub

End Class
