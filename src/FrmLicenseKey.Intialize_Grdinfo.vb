' Configures the Janus GridEX grid grdinfo on this form for one of four data modes by setting cell
' layout, column set rows, editors and column visibility one named property at a time. Control
' splits once on the parameter. The site licence path shows the Reference/Encrypt/Decrypt triples.
' The editable path picks a layout and editor setup from the form field _Type_Data_Proccess and
' then runs one shared visibility pass. Only the local main database mode rebuilds column sets,
' and the others reuse what is there. Nothing is reset wholesale, so the grid after a call
' reflects both this call and the calls before it.
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up grdinfo for one mode. In site licence mode each field shows as a
    ''' Reference/Encrypt/Decrypt triple and the plain value columns are hidden. Every other mode
    ''' does the reverse and also hides the ID_ columns. Each step touches only the columns it
    ''' names, so any column not listed keeps whatever state the designer or an earlier call left on
    ''' it. Every column and column-set name used here must exist in grdinfo, or the line that looks
    ''' it up fails.
    ''' </summary>
    Public Sub _Intialize_Grdinfo(ByVal _Var_Type_Data_Proccess As ClsGlobal._TypeData_Proccess)
        ' Only this test reads the parameter. The inner branches compare _Type_Data_Proccess
        ' instead. If that value matches none of the three modes, no layout or edit types are set,
        ' and only AllowEdit and the visibility code after the inner End If run.
        If _Var_Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' This mode uses the column sets as they currently stand. Unlike the local main
            ' database mode, it does not rebuild them, so after that mode has run the sets keep
            ' its arrangement. AllowEdit is not set here, so it stays at whatever value the grid
            ' already had.
            grdinfo.RootTable.CellLayoutMode = CellLayoutMode.UseColumnSets
            ' Three rows is the same count the local main database branch uses, so the spans that
            ' branch gave (3 for a single-field set, 1 each for a stacked one) still add up to the
            ' row count here. After a key or licence call has set the count to 1, this line brings
            ' it back to 3.
            grdinfo.RootTable.ColumnSetRowCount = 3

            ' Each field appears as three columns named Reference_, Encrypt_ and Decrypt_ plus the
            ' field and _TbEncryptDecrypt. This branch lists 28 fields, so 28 x 3 = 84 columns are
            ' made visible. Adding a field means adding all three names here and hiding them again
            ' in the other branch.
            grdinfo.RootTable.Columns("Reference_NameComputer_TbEncryptDecrypt").Visible = True
            ' If any lookup in this branch finds no column, the exception leaves the method at
            ' that line. The remaining triples then stay as they were, and the plain columns at
            ' the end of this branch are never hidden.
            grdinfo.RootTable.Columns("Encrypt_NameComputer_TbEncryptDecrypt").Visible = True
            ' Decrypt_ closes each triple. Reference_, Encrypt_ and Decrypt_ are the only three
            ' prefixes used for triple columns anywhere in this method.
            grdinfo.RootTable.Columns("Decrypt_NameComputer_TbEncryptDecrypt").Visible = True

            ' The shared pass after the inner End If hides this same IP triple, so the next call
            ' in any editable mode undoes this block. No other line in this method changes the
            ' visibility of these three columns.
            grdinfo.RootTable.Columns("Reference_IP_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_IP_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_IP_TbEncryptDecrypt").Visible = True

            ' The triples for the One and Two people fields carry a Form580_ prefix that the plain
            ' columns (NameOne, PostTwo, ...) do not have. Building a name from the plain column
            ' name alone will not find them.
            grdinfo.RootTable.Columns("Reference_Form580_NameOne_TbEncryptDecrypt").Visible = True
            ' The twelve people fields (Name, Family and Post for One, Two, Misarel and Riasat)
            ' account for 12 of the 28 triples, which is 36 of the 84 columns this branch makes
            ' visible.
            grdinfo.RootTable.Columns("Encrypt_Form580_NameOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Form580_NameOne_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Form580_FamilyOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Form580_FamilyOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Form580_FamilyOne_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Form580_PostOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Form580_PostOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Form580_PostOne_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Form580_NameTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Form580_NameTwo_TbEncryptDecrypt").Visible = True
            ' This field goes by several names in this method: NameTwo as the plain column,
            ' Form580_NameTwo inside its triple and ID_ names, and the set ColsTwo that holds the
            ' plain column in the local main database layout.
            grdinfo.RootTable.Columns("Decrypt_Form580_NameTwo_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Form580_FamilyTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Form580_FamilyTwo_TbEncryptDecrypt").Visible = True


            grdinfo.RootTable.Columns("Reference_Form580_PostTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Form580_PostTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Form580_PostTwo_TbEncryptDecrypt").Visible = True

            ' Misarel and Riasat have no Form580_ prefix, so each triple name is the prefix, the
            ' plain name and _TbEncryptDecrypt. For example, NameMisarel gives
            ' Reference_NameMisarel_TbEncryptDecrypt, Encrypt_NameMisarel_TbEncryptDecrypt and
            ' Decrypt_NameMisarel_TbEncryptDecrypt.
            grdinfo.RootTable.Columns("Reference_NameMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_NameMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_NameMisarel_TbEncryptDecrypt").Visible = True


            grdinfo.RootTable.Columns("Reference_FamilyMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_FamilyMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_FamilyMisarel_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_PostMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_PostMisarel_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_PostMisarel_TbEncryptDecrypt").Visible = True


            grdinfo.RootTable.Columns("Reference_NameRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_NameRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_NameRiasat_TbEncryptDecrypt").Visible = True


            grdinfo.RootTable.Columns("Reference_FamilyRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_FamilyRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_FamilyRiasat_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_PostRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_PostRiasat_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_PostRiasat_TbEncryptDecrypt").Visible = True

            ' The three date fields each get their own triple in this mode. In the local main
            ' database mode their plain columns are stacked in ColSLicense, but this branch
            ' neither reads nor changes that set, so its content carries over unchanged.
            grdinfo.RootTable.Columns("Reference_EndDateLicense_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_EndDateLicense_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_EndDateLicense_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Region_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Region_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Region_TbEncryptDecrypt").Visible = True

            ' VersionSoftware and CaptionVersionSoftware each have their own triple, plain column
            ' and ID_ column in this method. Only VersionSoftware is placed in a column set
            ' (ColsVersion) by the local main database branch.
            grdinfo.RootTable.Columns("Reference_VersionSoftware_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_VersionSoftware_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_VersionSoftware_TbEncryptDecrypt").Visible = True

            ' The address triples are listed here as Report One, Software One, Report Two,
            ' Software Two. The hiding pass in the editable path uses Report One, Report Two,
            ' Software One, Software Two, so match the two lists by name rather than by position.
            grdinfo.RootTable.Columns("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadReportOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadReportOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = True


            ' No DirectFromAddressDownload triple is shown in this list, yet its plain column is
            ' hidden further down. In this mode that field's triple keeps whatever visibility it
            ' had, which after any earlier call in an editable mode is hidden.
            grdinfo.RootTable.Columns("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_CaptionVersionSoftware_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_CaptionVersionSoftware_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_MaxValue_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_MaxValue_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_MaxValue_TbEncryptDecrypt").Visible = True

            ' TypeDataBase's triple uses the plain name unchanged. Only the One and Two people
            ' fields add Form580_ to their triple names.
            grdinfo.RootTable.Columns("Reference_TypeDataBase_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_TypeDataBase_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_TypeDataBase_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_IS_Main_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_IS_Main_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_IS_Main_TbEncryptDecrypt").Visible = True

            ' These triples are shown whether or not an earlier local main database call hid the
            ' ColsDate_Max and ColsDate_Max_For_Edition sets. This branch never changes the
            ' visibility of any column set.
            grdinfo.RootTable.Columns("Reference_Date_Max_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Date_Max_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Date_Max_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Date_Max_For_Edition_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Date_Max_For_Edition_TbEncryptDecrypt").Visible = True

            grdinfo.RootTable.Columns("Reference_Relation_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Encrypt_Relation_TbEncryptDecrypt").Visible = True
            grdinfo.RootTable.Columns("Decrypt_Relation_TbEncryptDecrypt").Visible = True

            ' The plain value columns are hidden so only the triples show in this mode. The ID_
            ' columns are not touched by this branch.
            grdinfo.RootTable.Columns("NameComputer").Visible = False
            ' This list hides 29 plain columns: the 28 fields whose triples were just shown plus
            ' DirectFromAddressDownload. Seventeen of them are shown again by the shared pass of
            ' the editable path. The other twelve are the people columns.
            grdinfo.RootTable.Columns("IP").Visible = False
            grdinfo.RootTable.Columns("EndDateLicense").Visible = False
            grdinfo.RootTable.Columns("Region").Visible = False
            grdinfo.RootTable.Columns("VersionSoftware").Visible = False
            grdinfo.RootTable.Columns("MaxValue").Visible = False
            grdinfo.RootTable.Columns("TypeDataBase").Visible = False
            grdinfo.RootTable.Columns("IS_Main").Visible = False
            grdinfo.RootTable.Columns("Date_Max").Visible = False
            grdinfo.RootTable.Columns("Date_Max_For_Edition").Visible = False
            grdinfo.RootTable.Columns("Relation").Visible = False
            grdinfo.RootTable.Columns("AddressDownloadReportOne").Visible = False
            grdinfo.RootTable.Columns("AddressDownloadSoftwareOne").Visible = False
            grdinfo.RootTable.Columns("AddressDownloadReportTwo").Visible = False
            grdinfo.RootTable.Columns("AddressDownloadSoftwareTwo").Visible = False
            grdinfo.RootTable.Columns("DirectFromAddressDownload").Visible = False
            grdinfo.RootTable.Columns("CaptionVersionSoftware").Visible = False
            ' No line in this method sets NameOne or any other of the twelve people columns back
            ' to visible. No later call of this method undoes this hiding, whatever mode it is
            ' given.
            grdinfo.RootTable.Columns("NameOne").Visible = False
            grdinfo.RootTable.Columns("FamilyOne").Visible = False
            grdinfo.RootTable.Columns("PostOne").Visible = False

            grdinfo.RootTable.Columns("NameTwo").Visible = False
            grdinfo.RootTable.Columns("FamilyTwo").Visible = False
            grdinfo.RootTable.Columns("PostTwo").Visible = False

            grdinfo.RootTable.Columns("NameMisarel").Visible = False
            grdinfo.RootTable.Columns("FamilyMisarel").Visible = False
            grdinfo.RootTable.Columns("PostMisarel").Visible = False

            grdinfo.RootTable.Columns("NameRiasat").Visible = False
            grdinfo.RootTable.Columns("FamilyRiasat").Visible = False
            grdinfo.RootTable.Columns("PostRiasat").Visible = False

        Else

            ' Editing is turned on for all three remaining modes before the mode is checked. The
            ' site licence branch leaves AllowEdit as it finds it.
            grdinfo.RootTable.AllowEdit = InheritableBoolean.True

            ' Worked case: a call with the parameter at _Key while the form field holds
            ' _MainDataBaseLocal builds the three-row column set layout, not the flat one. A call
            ' whose field holds _License_For_Site reaches none of the three branches, since that
            ' value is not tested here.
            If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then


                ' Flat one-row layout. ColumnSetRowCount is put back to 1 because the site licence
                ' and local main database modes set it to 3, and the value persists across calls.
                grdinfo.RootTable.CellLayoutMode = CellLayoutMode.UseColumns
                grdinfo.RootTable.ColumnSetRowCount = 1

                ' Editors are set while the layout is flat, but this branch leaves the column sets
                ' alone. Whatever the local main database branch placed in them stays there until
                ' that branch clears and refills them.
                grdinfo.RootTable.Columns("MaxValue").EditType = Janus.Windows.GridEX.EditType.TextBox
                ' NameComputer gets a TextBox editor in all three editable modes. In the local
                ' main database mode the same column also gets RowSpan 3 through ColsComputerName.
                grdinfo.RootTable.Columns("NameComputer").EditType = Janus.Windows.GridEX.EditType.TextBox
                ' TypeDataBase and Region get edit type 5 instead of TextBox, the same in all
                ' three editable modes. Every other column listed gets a TextBox.
                grdinfo.RootTable.Columns("TypeDataBase").EditType = CType(5, Janus.Windows.GridEX.EditType)

                grdinfo.RootTable.Columns("VersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IS_Main").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IP").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadReportOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("AddressDownloadReportTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareTwo").EditType = Janus.Windows.GridEX.EditType.TextBox


                grdinfo.RootTable.Columns("DirectFromAddressDownload").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("CaptionVersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostTwo").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox

                ' All three date columns get TextBox editors here and in the other two editable
                ' modes. No branch of this method gives them any other edit type.
                grdinfo.RootTable.Columns("EndDateLicense").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max_For_Edition").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Relation").EditType = Janus.Windows.GridEX.EditType.TextBox
                ' Region and TypeDataBase are the two columns cast from the number 5, twice per
                ' editable mode. That value therefore appears six times in this method, and a
                ' change to it has to be made in all six places.
                grdinfo.RootTable.Columns("Region").EditType = CType(5, Janus.Windows.GridEX.EditType)


                ' The people columns (One, Two, Misarel, Riasat) get a TextBox editor above but
                ' are hidden here. They stay out of view in this mode.
                grdinfo.RootTable.Columns("NameOne").Visible = False
                grdinfo.RootTable.Columns("FamilyOne").Visible = False
                grdinfo.RootTable.Columns("PostOne").Visible = False

                grdinfo.RootTable.Columns("NameTwo").Visible = False
                grdinfo.RootTable.Columns("FamilyTwo").Visible = False
                grdinfo.RootTable.Columns("PostTwo").Visible = False

                grdinfo.RootTable.Columns("NameMisarel").Visible = False
                grdinfo.RootTable.Columns("FamilyMisarel").Visible = False
                grdinfo.RootTable.Columns("PostMisarel").Visible = False

                grdinfo.RootTable.Columns("NameRiasat").Visible = False
                grdinfo.RootTable.Columns("FamilyRiasat").Visible = False
                grdinfo.RootTable.Columns("PostRiasat").Visible = False
            ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then


                ' Same layout, edit types and hidden columns as the key branch, line for line.
                grdinfo.RootTable.CellLayoutMode = CellLayoutMode.UseColumns
                ' This branch repeats the key branch. A column added to or removed from only one
                ' of the two makes the key and licence views differ from that point on.
                grdinfo.RootTable.ColumnSetRowCount = 1


                grdinfo.RootTable.Columns("MaxValue").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("NameComputer").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("TypeDataBase").EditType = CType(5, Janus.Windows.GridEX.EditType)

                grdinfo.RootTable.Columns("VersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IS_Main").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IP").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadReportOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("AddressDownloadReportTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareTwo").EditType = Janus.Windows.GridEX.EditType.TextBox


                grdinfo.RootTable.Columns("DirectFromAddressDownload").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("CaptionVersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostTwo").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("PostRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("EndDateLicense").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max_For_Edition").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("Relation").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("Region").EditType = CType(5, Janus.Windows.GridEX.EditType)


                ' Three of the four modes hide these twelve columns: this one, key and site
                ' licence. The local main database mode neither hides nor shows them.
                grdinfo.RootTable.Columns("NameOne").Visible = False
                grdinfo.RootTable.Columns("FamilyOne").Visible = False
                grdinfo.RootTable.Columns("PostOne").Visible = False

                grdinfo.RootTable.Columns("NameTwo").Visible = False
                grdinfo.RootTable.Columns("FamilyTwo").Visible = False
                grdinfo.RootTable.Columns("PostTwo").Visible = False

                grdinfo.RootTable.Columns("NameMisarel").Visible = False
                grdinfo.RootTable.Columns("FamilyMisarel").Visible = False
                grdinfo.RootTable.Columns("PostMisarel").Visible = False

                grdinfo.RootTable.Columns("NameRiasat").Visible = False
                grdinfo.RootTable.Columns("FamilyRiasat").Visible = False
                ' After this line, control skips the local main database branch and goes to the
                ' shared pass. That pass never lists the people columns, so they stay hidden in
                ' licence mode.
                grdinfo.RootTable.Columns("PostRiasat").Visible = False


            ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then


                ' Three-row column sets. A single-field set holds one column whose RowSpan of 3
                ' fills all three rows. A stacked set places three fields at rows 0, 1 and 2 with
                ' RowSpan 1 each, and 1 + 1 + 1 = 3 matches ColumnSetRowCount. Changing the row
                ' count means changing these spans as well.
                grdinfo.RootTable.CellLayoutMode = CellLayoutMode.UseColumnSets
                grdinfo.RootTable.ColumnSetRowCount = 3
                ' Clear first so each call rebuilds the set from empty rather than on top of what
                ' a previous call placed there. ColumnCount is then set to 1, giving one column
                ' per set.
                grdinfo.RootTable.ColumnSets("ColsRegion").Clear()
                grdinfo.RootTable.ColumnSets("ColsRegion").ColumnCount = 1
                ' Places the column at row 0, column 0 of the set. The RowSpan of 3 on the next
                ' line makes it fill the set's full height.
                grdinfo.RootTable.ColumnSets("ColsRegion").Add(grdinfo.RootTable.Columns("Region"), 0, 0)
                grdinfo.RootTable.Columns("Region").RowSpan = 3

                grdinfo.RootTable.ColumnSets("ColsRelation").Clear()
                grdinfo.RootTable.ColumnSets("ColsRelation").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsRelation").Add(grdinfo.RootTable.Columns("Relation"), 0, 0)
                grdinfo.RootTable.Columns("Relation").RowSpan = 3


                ' Set and column names differ for several fields: ColsComputerName holds
                ' NameComputer, ColsVersion holds VersionSoftware and ColsIs_Main holds IS_Main. A
                ' set name cannot be derived from its column name.
                grdinfo.RootTable.ColumnSets("ColsComputerName").Clear()
                grdinfo.RootTable.ColumnSets("ColsComputerName").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsComputerName").Add(grdinfo.RootTable.Columns("NameComputer"), 0, 0)
                grdinfo.RootTable.Columns("NameComputer").RowSpan = 3

                grdinfo.RootTable.ColumnSets("ColsIP").Clear()
                grdinfo.RootTable.ColumnSets("ColsIP").ColumnCount = 1
                ' IP follows the single-field pattern again: Clear, ColumnCount 1, Add at row 0
                ' column 0, then RowSpan 3. Dropping the RowSpan line would leave the column with
                ' whatever span it carried from before.
                grdinfo.RootTable.ColumnSets("ColsIP").Add(grdinfo.RootTable.Columns("IP"), 0, 0)
                grdinfo.RootTable.Columns("IP").RowSpan = 3


                grdinfo.RootTable.ColumnSets("ColsVersion").Clear()
                grdinfo.RootTable.ColumnSets("ColsVersion").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsVersion").Add(grdinfo.RootTable.Columns("VersionSoftware"), 0, 0)
                grdinfo.RootTable.Columns("VersionSoftware").RowSpan = 3


                grdinfo.RootTable.ColumnSets("ColsMaxValue").Clear()
                grdinfo.RootTable.ColumnSets("ColsMaxValue").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsMaxValue").Add(grdinfo.RootTable.Columns("MaxValue"), 0, 0)
                grdinfo.RootTable.Columns("MaxValue").RowSpan = 3


                grdinfo.RootTable.ColumnSets("ColsTypeDataBase").Clear()
                grdinfo.RootTable.ColumnSets("ColsTypeDataBase").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsTypeDataBase").Add(grdinfo.RootTable.Columns("TypeDataBase"), 0, 0)
                grdinfo.RootTable.Columns("TypeDataBase").RowSpan = 3


                grdinfo.RootTable.ColumnSets("ColsIs_Main").Clear()
                grdinfo.RootTable.ColumnSets("ColsIs_Main").ColumnCount = 1
                grdinfo.RootTable.ColumnSets("ColsIs_Main").Add(grdinfo.RootTable.Columns("IS_Main"), 0, 0)
                ' IS_Main closes the eight single-field sets. Each of the eight follows the same
                ' four steps, and every one of their columns ends with RowSpan 3.
                grdinfo.RootTable.Columns("IS_Main").RowSpan = 3


                ' ColSLicense stacks EndDateLicense, Date_Max and Date_Max_For_Edition in rows 0,
                ' 1 and 2 of a single column, each one row high.
                grdinfo.RootTable.ColumnSets("ColSLicense").Clear()
                ' ColSLicense differs from the Cols prefix of the other sets in the case of its S.
                ' This line, the Clear above and the three Add calls below all use that spelling.
                grdinfo.RootTable.ColumnSets("ColSLicense").ColumnCount = 1

                grdinfo.RootTable.ColumnSets("ColSLicense").Add(grdinfo.RootTable.Columns("EndDateLicense"), 0, 0)
                ' RowSpan is set on the column itself, so it persists between calls. Setting 1
                ' every time keeps the stack at rows 0, 1 and 2 whatever span the column carried
                ' before.
                grdinfo.RootTable.Columns("EndDateLicense").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColSLicense").Add(grdinfo.RootTable.Columns("Date_Max"), 1, 0)
                grdinfo.RootTable.Columns("Date_Max").RowSpan = 1


                ' Date_Max_For_Edition goes at row 2, the last of the three rows. A fourth stacked
                ' column would need row index 3, which the count of 3 set above does not cover,
                ' since rows run 0 to 2.
                grdinfo.RootTable.ColumnSets("ColSLicense").Add(grdinfo.RootTable.Columns("Date_Max_For_Edition"), 2, 0)
                grdinfo.RootTable.Columns("Date_Max_For_Edition").RowSpan = 1


                ' Date_Max and Date_Max_For_Edition now sit in ColSLicense, so their own sets are
                ' hidden if the grid has them. These two are the only sets checked for Nothing.
                ' Every other set name here is used without a check and must exist.
                If Not IsNothing(grdinfo.RootTable.ColumnSets("ColsDate_Max")) Then
                    grdinfo.RootTable.ColumnSets("ColsDate_Max").Visible = False

                End If
                ' No line in this method sets either set back to visible. After one call in this
                ' mode, both stay hidden through later calls in every mode.
                If Not IsNothing(grdinfo.RootTable.ColumnSets("ColsDate_Max_For_Edition")) Then
                    grdinfo.RootTable.ColumnSets("ColsDate_Max_For_Edition").Visible = False
                End If

                ' ColsOne, ColsTwo, ColsMisarel and ColsRiasat each stack Name, Family and Post
                ' at rows 0, 1 and 2. Each is cleared and given one column first, the same way as
                ' the single-field sets.
                grdinfo.RootTable.ColumnSets("ColsOne").Clear()
                grdinfo.RootTable.ColumnSets("ColsOne").ColumnCount = 1

                ' Worked trace: after a site licence call, NameOne is hidden. A following call
                ' with the form field at _MainDataBaseLocal adds it to ColsOne at row 0 with
                ' RowSpan 1, but no line here or in the shared pass below sets it visible, so it
                ' remains hidden.
                grdinfo.RootTable.ColumnSets("ColsOne").Add(grdinfo.RootTable.Columns("NameOne"), 0, 0)
                grdinfo.RootTable.Columns("NameOne").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsOne").Add(grdinfo.RootTable.Columns("FamilyOne"), 1, 0)
                grdinfo.RootTable.Columns("FamilyOne").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsOne").Add(grdinfo.RootTable.Columns("PostOne"), 2, 0)
                grdinfo.RootTable.Columns("PostOne").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsTwo").Clear()
                grdinfo.RootTable.ColumnSets("ColsTwo").ColumnCount = 1

                grdinfo.RootTable.ColumnSets("ColsTwo").Add(grdinfo.RootTable.Columns("NameTwo"), 0, 0)
                grdinfo.RootTable.Columns("NameTwo").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsTwo").Add(grdinfo.RootTable.Columns("FamilyTwo"), 1, 0)
                grdinfo.RootTable.Columns("FamilyTwo").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsTwo").Add(grdinfo.RootTable.Columns("PostTwo"), 2, 0)
                grdinfo.RootTable.Columns("PostTwo").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsMisarel").Clear()
                grdinfo.RootTable.ColumnSets("ColsMisarel").ColumnCount = 1

                grdinfo.RootTable.ColumnSets("ColsMisarel").Add(grdinfo.RootTable.Columns("NameMisarel"), 0, 0)
                grdinfo.RootTable.Columns("NameMisarel").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsMisarel").Add(grdinfo.RootTable.Columns("FamilyMisarel"), 1, 0)
                grdinfo.RootTable.Columns("FamilyMisarel").RowSpan = 1


                grdinfo.RootTable.ColumnSets("ColsMisarel").Add(grdinfo.RootTable.Columns("PostMisarel"), 2, 0)
                grdinfo.RootTable.Columns("PostMisarel").RowSpan = 1

                ' ColsRiasat is the last of 13 sets rebuilt here: 8 single-field sets and 5
                ' stacked ones (ColSLicense and the four people sets). In all, 8 + 5 x 3 = 23
                ' columns are placed.
                grdinfo.RootTable.ColumnSets("ColsRiasat").Clear()
                grdinfo.RootTable.ColumnSets("ColsRiasat").ColumnCount = 1

                grdinfo.RootTable.ColumnSets("ColsRiasat").Add(grdinfo.RootTable.Columns("NameRiasat"), 0, 0)
                grdinfo.RootTable.Columns("NameRiasat").RowSpan = 1

                grdinfo.RootTable.ColumnSets("ColsRiasat").Add(grdinfo.RootTable.Columns("FamilyRiasat"), 1, 0)
                grdinfo.RootTable.Columns("FamilyRiasat").RowSpan = 1

                grdinfo.RootTable.ColumnSets("ColsRiasat").Add(grdinfo.RootTable.Columns("PostRiasat"), 2, 0)
                ' PostRiasat at row 2 completes the last stack. After this the branch changes no
                ' layout and only sets editors.
                grdinfo.RootTable.Columns("PostRiasat").RowSpan = 1



                ' Edit types repeat the key and licence branches exactly, including edit type 5
                ' for TypeDataBase and Region. Only the layout above differs between the three
                ' modes.
                grdinfo.RootTable.Columns("MaxValue").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("NameComputer").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("TypeDataBase").EditType = CType(5, Janus.Windows.GridEX.EditType)

                grdinfo.RootTable.Columns("VersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IS_Main").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("IP").EditType = Janus.Windows.GridEX.EditType.TextBox
                ' The four address columns, DirectFromAddressDownload and CaptionVersionSoftware
                ' get editors and are shown by the shared pass below. This branch adds none of
                ' them to a column set.
                grdinfo.RootTable.Columns("AddressDownloadReportOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("AddressDownloadReportTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("AddressDownloadSoftwareTwo").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("DirectFromAddressDownload").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("CaptionVersionSoftware").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyOne").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostOne").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyTwo").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostTwo").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostMisarel").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("NameRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("FamilyRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("PostRiasat").EditType = Janus.Windows.GridEX.EditType.TextBox

                grdinfo.RootTable.Columns("EndDateLicense").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Date_Max_For_Edition").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Relation").EditType = Janus.Windows.GridEX.EditType.TextBox
                grdinfo.RootTable.Columns("Region").EditType = CType(5, Janus.Windows.GridEX.EditType)
            End If

            ' From here on runs for every mode except site licence: hide every triple, show the
            ' plain columns, hide the ID_ columns. This reverses what the site licence branch set,
            ' for the columns listed in both places.
            grdinfo.RootTable.Columns("Reference_NameComputer_TbEncryptDecrypt").Visible = False
            ' This pass hides 29 triples, or 87 columns. That is three more than the site licence
            ' branch shows, because the DirectFromAddressDownload triple is included here.
            grdinfo.RootTable.Columns("Encrypt_NameComputer_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_NameComputer_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_IP_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_IP_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_IP_TbEncryptDecrypt").Visible = False


            grdinfo.RootTable.Columns("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadReportOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadReportOne_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt").Visible = False


            grdinfo.RootTable.Columns("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Visible = False


            ' This is the only triple in this list that the site licence branch does not make
            ' visible.
            grdinfo.RootTable.Columns("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_DirectFromAddressDownload_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_DirectFromAddressDownload_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_CaptionVersionSoftware_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_CaptionVersionSoftware_TbEncryptDecrypt").Visible = False

            ' Hiding the Form580_ triples does not affect the plain NameOne to PostTwo columns.
            ' Their visibility is set only in the key, licence and site licence branches.
            grdinfo.RootTable.Columns("Reference_Form580_NameOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_NameOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_NameOne_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Form580_FamilyOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_FamilyOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_FamilyOne_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Form580_PostOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_PostOne_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_PostOne_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Form580_NameTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_NameTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_NameTwo_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_FamilyTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_FamilyTwo_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Form580_PostTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Form580_PostTwo_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Form580_PostTwo_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_NameMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_NameMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_NameMisarel_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_FamilyMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_FamilyMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_FamilyMisarel_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_PostMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_PostMisarel_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_PostMisarel_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_NameRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_NameRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_NameRiasat_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_FamilyRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_FamilyRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_FamilyRiasat_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_PostRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_PostRiasat_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_PostRiasat_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_EndDateLicense_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_EndDateLicense_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_EndDateLicense_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Region_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Region_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Region_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_VersionSoftware_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_VersionSoftware_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_VersionSoftware_TbEncryptDecrypt").Visible = False

            ' The MaxValue triple is hidden here and its plain column is shown below. In the local
            ' main database mode that plain column spans all three rows of ColsMaxValue.
            grdinfo.RootTable.Columns("Reference_MaxValue_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_MaxValue_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_MaxValue_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_TypeDataBase_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_TypeDataBase_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_TypeDataBase_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_IS_Main_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_IS_Main_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_IS_Main_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Date_Max_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Date_Max_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Date_Max_TbEncryptDecrypt").Visible = False

            grdinfo.RootTable.Columns("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Date_Max_For_Edition_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Date_Max_For_Edition_TbEncryptDecrypt").Visible = False


            grdinfo.RootTable.Columns("Reference_Relation_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Encrypt_Relation_TbEncryptDecrypt").Visible = False
            grdinfo.RootTable.Columns("Decrypt_Relation_TbEncryptDecrypt").Visible = False

            ' Plain columns are shown for every mode except site licence. The people columns are
            ' not in this list. Their visibility comes from the branch above (hidden for key and
            ' licence) or from whatever state an earlier call left.
            grdinfo.RootTable.Columns("NameComputer").Visible = True
            ' This list holds 17 columns: the 16 fields outside the people groups that have
            ' triples, plus DirectFromAddressDownload. The site licence branch hides each of them,
            ' so a switch from that mode to any editable mode shows all 17 again.
            grdinfo.RootTable.Columns("IP").Visible = True
            grdinfo.RootTable.Columns("EndDateLicense").Visible = True
            grdinfo.RootTable.Columns("Region").Visible = True
            grdinfo.RootTable.Columns("VersionSoftware").Visible = True
            grdinfo.RootTable.Columns("MaxValue").Visible = True
            grdinfo.RootTable.Columns("TypeDataBase").Visible = True
            grdinfo.RootTable.Columns("IS_Main").Visible = True
            ' Date_Max and Date_Max_For_Edition are shown as columns even in the local main
            ' database mode, where their own sets are hidden. In that mode they sit in ColSLicense
            ' instead.
            grdinfo.RootTable.Columns("Date_Max").Visible = True
            grdinfo.RootTable.Columns("Date_Max_For_Edition").Visible = True
            grdinfo.RootTable.Columns("Relation").Visible = True
            grdinfo.RootTable.Columns("AddressDownloadReportOne").Visible = True
            grdinfo.RootTable.Columns("AddressDownloadSoftwareOne").Visible = True
            grdinfo.RootTable.Columns("AddressDownloadReportTwo").Visible = True
            grdinfo.RootTable.Columns("AddressDownloadSoftwareTwo").Visible = True

            grdinfo.RootTable.Columns("DirectFromAddressDownload").Visible = True

            grdinfo.RootTable.Columns("CaptionVersionSoftware").Visible = True

            ' ID_ columns are hidden in every mode except site licence. The site licence branch
            ' never sets their visibility.
            grdinfo.RootTable.Columns("ID_NameComputer").Visible = False
            grdinfo.RootTable.Columns("ID_IP").Visible = False
            grdinfo.RootTable.Columns("ID_EndDateLicense").Visible = False
            grdinfo.RootTable.Columns("ID_Region").Visible = False
            grdinfo.RootTable.Columns("ID_VersionSoftware").Visible = False
            grdinfo.RootTable.Columns("ID_MaxValue").Visible = False
            grdinfo.RootTable.Columns("ID_TypeDataBase").Visible = False
            grdinfo.RootTable.Columns("ID_IS_Main").Visible = False
            grdinfo.RootTable.Columns("ID_Date_Max").Visible = False
            grdinfo.RootTable.Columns("ID_Date_Max_For_Edition").Visible = False

            grdinfo.RootTable.Columns("ID_AddressDownloadReportOne").Visible = False
            grdinfo.RootTable.Columns("ID_AddressDownloadSoftwareOne").Visible = False
            grdinfo.RootTable.Columns("ID_AddressDownloadReportTwo").Visible = False
            grdinfo.RootTable.Columns("ID_AddressDownloadSoftwareTwo").Visible = False
            grdinfo.RootTable.Columns("ID_DirectFromAddressDownload").Visible = False

            grdinfo.RootTable.Columns("ID_CaptionVersionSoftware").Visible = False

            ' The ID_ names for the One and Two people fields carry the Form580_ prefix, like the
            ' triples and unlike the plain columns.
            grdinfo.RootTable.Columns("ID_Form580_NameOne").Visible = False
            grdinfo.RootTable.Columns("ID_Form580_FamilyOne").Visible = False
            grdinfo.RootTable.Columns("ID_Form580_PostOne").Visible = False
            grdinfo.RootTable.Columns("ID_Form580_NameTwo").Visible = False
            grdinfo.RootTable.Columns("ID_Form580_FamilyTwo").Visible = False
            grdinfo.RootTable.Columns("ID_Form580_PostTwo").Visible = False

            ' Misarel and Riasat ID_ names are ID_ plus the plain name with no Form580_ prefix, so
            ' NameMisarel gives ID_NameMisarel.
            grdinfo.RootTable.Columns("ID_NameMisarel").Visible = False
            grdinfo.RootTable.Columns("ID_FamilyMisarel").Visible = False
            grdinfo.RootTable.Columns("ID_PostMisarel").Visible = False


            grdinfo.RootTable.Columns("ID_NameRiasat").Visible = False
            grdinfo.RootTable.Columns("ID_FamilyRiasat").Visible = False
            ' This is the last lookup of the method. Whichever inner branch ran, or none, the
            ' editable path ends with all 87 triple columns and all 28 ID_ columns hidden and the
            ' 17 non-people plain columns shown.
            grdinfo.RootTable.Columns("ID_PostRiasat").Visible = False



        End If
    End Sub

End Class
