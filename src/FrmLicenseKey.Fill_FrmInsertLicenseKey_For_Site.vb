' Copies one stored record from the current row of the grdinfo grid into the controls of a
' FrmInsertLicenseKey_For_Site form that the caller passes in. First it gives the target form its
' processing mode and calls its _Intialize. Then it reads each grid column by name and writes the
' value into the matching control. Most values come in threes: a Reference column, an Encrypt
' column and a Decrypt column, each with its own control. A DBNull cell is replaced by a default
' that fits the control: -1 for the first combobox and the key, an empty string for text, and 0
' for numeric controls. The last step stores the row's ID on the target form as _Nserial.
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the given form from grdinfo.CurrentRow only, so a row must be current when this is
    ''' called; with no current row the first CurrentRow access has nothing to read. The form is
    ''' passed ByRef but the parameter is never reassigned, so the method only sets members on the
    ''' caller's existing form object. The method returns nothing. Its whole result is the state it
    ''' leaves on that form, ready for the caller to show or use.
    ''' </summary>
    Sub Fill_FrmInsertLicenseKey_For_Site(ByRef _var_FrmInsertLicenseKey_For_Site As FrmInsertLicenseKey_For_Site, ByVal _Var_Type_Data_Proccess As ClsGlobal._TypeData_Proccess)
        ' The mode is stored on the target form before _Intialize is called, so that call runs
        ' with the caller's mode already in place rather than whatever value the form held before.
        _var_FrmInsertLicenseKey_For_Site._Type_Data_Proccess = _Var_Type_Data_Proccess
        ' Every assignment below runs after this call, so any value _Intialize puts into these
        ' controls is overwritten by the row's data. Moving this call lower would let it replace
        ' values already copied from the grid.
        _var_FrmInsertLicenseKey_For_Site._Intialize()

        ' IIf evaluates both of its arguments before choosing, so the cell is read twice whatever
        ' its content, and the chosen result is an Object converted to the property's type. For
        ' example, a DBNull cell gives IsDBNull = True and SelectedValue = -1, while a cell
        ' holding 7 gives SelectedValue = 7.
        _var_FrmInsertLicenseKey_For_Site.CmbMantaghe.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value) = True, -1, grdinfo.CurrentRow.Cells("Id_TbMantaghe").Value)
        ' The Reference, Encrypt and Decrypt columns of one item are each copied to their own
        ' textbox, and each one falls back to String.Empty on its own. So a row with only the
        ' encrypted value filled still shows that value, with the other two boxes blank.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceEndDateLicense.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptEndDateLicense.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_EndDateLicense_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_EndDateLicense_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptEndDateLicense.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_EndDateLicense_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_EndDateLicense_TbEncryptDecrypt").Value)

        ' The Date_Max triple follows the same per-column rule. A null in any one of the three
        ' columns blanks only that box and leaves the other two alone.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceDate_Max.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Date_Max_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_Date_Max_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptDate_Max.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Date_Max_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Date_Max_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptDate_Max.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Date_Max_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_Date_Max_TbEncryptDecrypt").Value)

        ' This is the same triple for the Date_Max_For_Edition columns. Each of the three boxes is
        ' independent of the Date_Max boxes above it.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceDate_Max_For_Edition.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptDate_Max_For_Edition.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Date_Max_For_Edition_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Date_Max_For_Edition_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptDate_Max_For_Edition.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Date_Max_For_Edition_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_Date_Max_For_Edition_TbEncryptDecrypt").Value)

        ' NumericUpDown.Value is a Decimal, so the Object from IIf is converted to a number. A
        ' DBNull cell gives 0, and a cell holding 3 gives 3. A stored number outside the control's
        ' Minimum to Maximum range makes the Value setter raise ArgumentOutOfRangeException, which
        ' stops the rest of the fill.
        _var_FrmInsertLicenseKey_For_Site.NumReferenceRelation.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Relation_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Reference_Relation_TbEncryptDecrypt").Value)
        ' The encrypted relation value goes into a textbox, not a numeric control. So only the
        ' reference and decrypt sides of this item are treated as numbers, and the encrypted side
        ' stays as text.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptRelation.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Relation_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Relation_TbEncryptDecrypt").Value)
        ' This falls back to 0 for DBNull, the same as the reference side. A missing decrypt value
        ' therefore looks the same on screen as a stored 0.
        _var_FrmInsertLicenseKey_For_Site.NumDecryptRelation.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Relation_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Decrypt_Relation_TbEncryptDecrypt").Value)
        'Tab 580
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceNameOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value)
        ' In this tab the reference and decrypt lines fall back to the literal "" and the encrypt
        ' line falls back to String.Empty. Both give the same empty text, so the controls behave
        ' the same either way.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptNameOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_NameOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_NameOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptNameOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_NameOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_NameOne_TbEncryptDecrypt").Value)

        ' The Family triple for slot One reads columns that differ from the Name triple only in
        ' the middle part of the column name.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceFamilyOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptFamilyOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_FamilyOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_FamilyOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptFamilyOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_FamilyOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_FamilyOne_TbEncryptDecrypt").Value)

        ' The Post triple completes slot One. Name, family and post each keep their own three
        ' columns, so any of them can be null on its own.
        _var_FrmInsertLicenseKey_For_Site.TxtReferencePostOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptPostOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_PostOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_PostOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptPostOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_PostOne_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_PostOne_TbEncryptDecrypt").Value)

        ' Slot Two repeats slot One's three triples with the Two suffix in both the column names
        ' and the control names. A change to one slot's column naming has to be made to the other
        ' slot as well.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceNameTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptNameTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_NameTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_NameTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptNameTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_NameTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_NameTwo_TbEncryptDecrypt").Value)

        ' The family columns for slot Two go into their own controls and never touch the slot One
        ' boxes filled above.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceFamilyTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptFamilyTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_FamilyTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_FamilyTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptFamilyTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_FamilyTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_FamilyTwo_TbEncryptDecrypt").Value)

        ' The Post triple for slot Two is the last Form580 group. After it the Form580 tab is
        ' fully filled from the row.
        _var_FrmInsertLicenseKey_For_Site.TxtReferencePostTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptPostTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Form580_PostTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Form580_PostTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptPostTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Form580_PostTwo_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_Form580_PostTwo_TbEncryptDecrypt").Value)

        'Tab Misarel
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceNameMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value)
        ' The Misarel group holds name, family and post in the same three-column pattern.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptNameMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_NameMisarel_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_NameMisarel_TbEncryptDecrypt").Value)
        ' The decrypt name for this group falls back to "" like the reference name two lines
        ' above, while the encrypt line uses String.Empty. All three end up blank on DBNull.
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptNameMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_NameMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_NameMisarel_TbEncryptDecrypt").Value)

        ' The family triple of this group uses the same column naming, with the group word placed
        ' after Family.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceFamilyMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptFamilyMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_FamilyMisarel_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_FamilyMisarel_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptFamilyMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_FamilyMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_FamilyMisarel_TbEncryptDecrypt").Value)

        ' The Post triple closes this group.
        _var_FrmInsertLicenseKey_For_Site.TxtReferencePostMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptPostMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_PostMisarel_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_PostMisarel_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptPostMisarel.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_PostMisarel_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_PostMisarel_TbEncryptDecrypt").Value)
        'Tab Riasat
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceNameRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value)
        ' Each triple in this tab is filled the same way as the tab above it, with Riasat as the
        ' suffix on both column and control names.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptNameRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_NameRiasat_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_NameRiasat_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptNameRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_NameRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_NameRiasat_TbEncryptDecrypt").Value)

        ' The family columns go to the Riasat family boxes, one box per column, each with its own
        ' null check.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceFamilyRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptFamilyRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_FamilyRiasat_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_FamilyRiasat_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptFamilyRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_FamilyRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_FamilyRiasat_TbEncryptDecrypt").Value)

        ' The post columns complete the Riasat tab.
        _var_FrmInsertLicenseKey_For_Site.TxtReferencePostRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptPostRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_PostRiasat_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_PostRiasat_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptPostRiasat.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_PostRiasat_TbEncryptDecrypt").Value) = True, "", grdinfo.CurrentRow.Cells("Decrypt_PostRiasat_TbEncryptDecrypt").Value)
        '---------------
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceIP.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_IP_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_IP_TbEncryptDecrypt").Value)
        ' The IP item is an all-text triple, so every side, including reference and decrypt, falls
        ' back to String.Empty.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptIP.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_IP_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_IP_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptIP.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_IP_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_IP_TbEncryptDecrypt").Value)
        ' IS_Main mixes control kinds: numeric controls for reference and decrypt, defaulting to
        ' 0, and a textbox for the encrypted value. The same range rule as the relation numbers
        ' applies to these numeric controls.
        _var_FrmInsertLicenseKey_For_Site.NumReferenceIS_Main.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_IS_Main_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Reference_IS_Main_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptIS_Main.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_IS_Main_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_IS_Main_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.NumDecryptIS_Main.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_IS_Main_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Decrypt_IS_Main_TbEncryptDecrypt").Value)
        ' MaxValue follows the IS_Main layout. A DBNull reference or decrypt cell shows as 0, and
        ' the encrypt cell shows as blank text.
        _var_FrmInsertLicenseKey_For_Site.NumReferenceMaxValue.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_MaxValue_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Reference_MaxValue_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptMaxValue.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_MaxValue_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_MaxValue_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.NumDecryptMaxValue.Value = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_MaxValue_TbEncryptDecrypt").Value) = True, 0, grdinfo.CurrentRow.Cells("Decrypt_MaxValue_TbEncryptDecrypt").Value)
        ' The computer name triple is text on all three sides, so each box is blank on DBNull.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceNameComputer.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_NameComputer_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_NameComputer_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptNameComputer.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_NameComputer_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_NameComputer_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptNameComputer.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_NameComputer_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_NameComputer_TbEncryptDecrypt").Value)
        ' For these comboboxes the DBNull fallback is String.Empty, not the -1 used for the first
        ' combobox. A null region cell therefore sets SelectedValue to an empty string.
        _var_FrmInsertLicenseKey_For_Site.CmbReferenceRegion.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_Region_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_Region_TbEncryptDecrypt").Value)
        ' The encrypted region value is shown as text between the two region comboboxes. It is not
        ' matched against any combobox list.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptRegion.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_Region_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_Region_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.CmbDecryptRegion.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_Region_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_Region_TbEncryptDecrypt").Value)
        ' The TypeDataBase pair uses the same combobox handling as the region pair, with
        ' String.Empty as the DBNull fallback, and the encrypted value in a textbox.
        _var_FrmInsertLicenseKey_For_Site.CmbReferenceTypeDataBase.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptTypeDataBase.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_TypeDataBase_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_TypeDataBase_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.CmbDecryptTypeDataBase.SelectedValue = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_TypeDataBase_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_TypeDataBase_TbEncryptDecrypt").Value)
        ' The software version triple is plain text on every side.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_VersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_VersionSoftware_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_VersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_VersionSoftware_TbEncryptDecrypt").Value)

        '----------------------------------------------------------------------------------
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceAddressDownloadReportOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptAddressDownloadReportOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadReportOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadReportOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptAddressDownloadReportOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadReportOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadReportOne_TbEncryptDecrypt").Value)

        ' The software address for slot One uses the same three-column triple as the report
        ' address above it.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceAddressDownloadSoftwareOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptAddressDownloadSoftwareOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptAddressDownloadSoftwareOne.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value)

        ' Slot Two's report address has its own columns and controls. It is filled independently
        ' of slot One.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceAddressDownloadReportTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptAddressDownloadReportTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptAddressDownloadReportTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Value)

        ' This is the last of the four address triples.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceAddressDownloadSoftwareTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptAddressDownloadSoftwareTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptAddressDownloadSoftwareTwo.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value)

        ' Checked is a Boolean, so a non-null cell value is converted to one: a stored True, or a
        ' nonzero number, checks the button, and False or 0 clears it.
        _var_FrmInsertLicenseKey_For_Site.RdoIsReferenceDirectFromAddressDownload.Checked = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value)
        ' Only the encrypted side of this item is kept as text. The reference and decrypt sides
        ' are shown as radio buttons.
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptDirectFromAddressDownload.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_DirectFromAddressDownload_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_DirectFromAddressDownload_TbEncryptDecrypt").Value)
        ' The decrypt side is converted to Boolean the same way as the reference radio button two
        ' lines above.
        _var_FrmInsertLicenseKey_For_Site.RdoIsDecryptDirectFromAddressDownload.Checked = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_DirectFromAddressDownload_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_DirectFromAddressDownload_TbEncryptDecrypt").Value)

        ' The caption triple is the last Reference/Encrypt/Decrypt group copied from the row.
        _var_FrmInsertLicenseKey_For_Site.TxtReferenceCaptionVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtEncryptCaptionVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Encrypt_CaptionVersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Encrypt_CaptionVersionSoftware_TbEncryptDecrypt").Value)
        _var_FrmInsertLicenseKey_For_Site.TxtDecryptCaptionVersionSoftware.Text = IIf(IsDBNull(grdinfo.CurrentRow.Cells("Decrypt_CaptionVersionSoftware_TbEncryptDecrypt").Value) = True, String.Empty, grdinfo.CurrentRow.Cells("Decrypt_CaptionVersionSoftware_TbEncryptDecrypt").Value)

        ' This runs last, after every control is filled. It gives the target form the row's
        ' ID_TbEncryptDecrypt value, or -1 when that cell is DBNull. For example, a row whose ID
        ' is 12 leaves _Nserial at 12.
        _var_FrmInsertLicenseKey_For_Site._Nserial = IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value) = True, -1, grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value)

    End Sub


End Class
