' Turns the rows of the grdinfo grid into license parameter records stored in a .kgl file that the
' user picks. The handler asks for a target path and searches that file for existing license
' records through ClsParameterAccess. It clears those records when the search finds any, then
' inserts 28 records for each grid row, one per setting. Every record carries a setting type, the
' cell value with a fallback for DBNull, the row's relation and Id_TbMantaghe values, and an
' update flag of Yes. The steps must run in the order search, clear, inserts, and all of them pass
' ClsGlobal._TypeDataBase.License and the same FileName.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every region listed in grdinfo into the chosen .kgl file, one parameter record per
    ''' setting, after clearing whatever license records the file already held. Nothing is read or
    ''' written unless the user confirms the save dialog.
    ''' </summary>
    Private Sub BtnCreateLicenseFile_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnCreateLicenseFile.Click
        ' Although named OpenFileDialog1, this is a SaveFileDialog, so the user may name a file
        ' that does not exist yet. Its FileName is fixed once the dialog returns and is passed
        ' unchanged to the search, the clear and every insert.
        Dim OpenFileDialog1 As New SaveFileDialog
        ' Only .kgl files are offered. The chosen FileName is the target of every search, clear
        ' and insert call below.
        OpenFileDialog1.Filter = "Text Files|*.kgl"
        ' Any result other than OK, such as Cancel or closing the dialog, skips the whole body, so
        ' no ClsParameterAccess object is created and the target file is neither read nor changed.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' This reads the dialog's CheckPathExists property after the dialog has closed. When
            ' that property is False, a critical message box with an empty title is shown and Exit
            ' Sub returns before any search, clear or insert.
            If OpenFileDialog1.CheckPathExists = False Then
                MsgBox("مسیر ذخیره فایل نامعتبر است", MsgBoxStyle.Critical, "")
                Exit Sub
            End If

            ' This empty InfoTable is only the search argument. The same variable is replaced for
            ' each record inside the loop.
            Dim Info As New ClsParameter.InfoTable
            ' A separate ClsParameterAccess instance is created for the search, for the clear and
            ' for each insert. Nothing here passes state from one instance to the next, so every
            ' call relies only on its own arguments, above all the shared FileName and
            ' ClsGlobal._TypeDataBase.License.
            Dim AccessTo As New ClsParameterAccess
            ' Reads the records the chosen file already holds, so the clear below runs only when
            ' there is something to clear.
            Dim ObjView As ClsParameterView = AccessTo._Search_View_License(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName, ClsGlobal._Type_File_Recieve_From_Site._License_Modiran)
            ' Clearing first leaves the file holding only the records written in this run. A file
            ' where the search finds no records is not cleared.
            If ObjView.Rows.Count <> 0 Then
                ' Reached only when the search returned at least one row. A file whose search
                ' yields 28 rows from an earlier export gives Rows.Count 28 and is cleared, while
                ' a search that yields nothing gives 0 and the clear is skipped.
                Dim AccessToClear As New ClsParameterAccess
                ' The clear must stay ahead of the loop. Placed after it, the clear would also
                ' remove the records this run writes, because both use the same database type and
                ' FileName.
                AccessToClear._Clear(ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName)
            End If
            ' Each grid record writes the same fixed list of settings. With an empty grid the loop
            ' body never runs, so a file cleared above ends up with no records.
            For Ctr As Integer = 0 To grdinfo.RecordCount - 1
                ' GetRow walks the grid by position from 0 to RecordCount - 1. With RecordCount 3,
                ' the loop reads rows 0, 1 and 2 and issues 3 × 28 = 84 inserts, and each row's 28
                ' inserts finish before the next row starts.
                Dim Row As GridEXRow = grdinfo.GetRow(Ctr)

                'Reference_Region_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' A new InfoTable for each setting, so no field set for the previous record
                ' carries over into this one.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Region_TbEncryptDecrypt
                ' IIf evaluates both branches and returns Object, which is harmless here because
                ' both only read the same cell. A DBNull cell is stored as 0 for numeric settings,
                ' as "" for text settings and as "False" for the direct-download flag.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Region_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Region_TbEncryptDecrypt").Value)
                ' Every record of a grid row repeats the same relation and Id_TbMantaghe values,
                ' and this is what groups the settings of one region together. If either cell is
                ' DBNull, 0 is stored for it.
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                ' Every record is written with the update flag set to Yes.
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                ' For example, a row whose Id_TbMantaghe cell holds 12 and whose relation cell
                ' holds 5 yields 28 records that all carry 12 and 5 and differ only in type and
                ' value.
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                ' No Try block surrounds the inserts, so an exception from _Insert leaves the
                ' handler at once. Any clear already done stays done, and only the records
                ' inserted before the exception remain in the file.
                Dim Access As New ClsParameterAccess
                ' Neither result of the -1 comparison leads anywhere. A record that returns -1
                ' does not stop the remaining settings or rows from being written.
                If Access._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_AddressDownloadReportOne_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Report address one is the second record of the row. The three address settings
                ' that follow share this shape, and only the type constant and the source column
                ' change.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_AddressDownloadReportOne_TbEncryptDecrypt
                ' Download addresses fall back to an empty string when the cell is DBNull.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value), "", Row.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value)
                ' The relation cell is read again for every setting instead of once per row.
                ' Nothing in the loop body changes Row, so all 28 reads return the same value.
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                ' Access4 serves this one insert only. The numbers in these variable names do not
                ' follow the order in which the settings are written, and no instance is used
                ' again after its own _Insert call.
                Dim Access4 As New ClsParameterAccess
                If Access4._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Software address one is the third record of the row. Its Two counterpart is
                ' written two records later, after report address two.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value), "", Row.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access5 As New ClsParameterAccess
                If Access5._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_AddressDownloadReportTwo_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Report address two is the fourth record. It reads its own column, so an empty
                ' cell here does not take the value of report address one.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_AddressDownloadReportTwo_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value), "", Row.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access10 As New ClsParameterAccess
                If Access10._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Software address two, the fifth record, closes the group of four address
                ' settings.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value), "", Row.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access11 As New ClsParameterAccess
                If Access11._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_CaptionVersionSoftware_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' The version caption falls back to an empty string, unlike the VersionSoftware
                ' setting at the end of the row, which falls back to 0. For a row where both cells
                ' are DBNull, these two records therefore hold values of different types.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_CaptionVersionSoftware_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value), "", Row.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access12 As New ClsParameterAccess
                If Access12._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Date_Max_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' The date cell is passed on as the grid holds it. No parsing or formatting
                ' happens here, so the stored value keeps whatever type and form the column
                ' supplies.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Date_Max_TbEncryptDecrypt
                ' Date settings fall back to 0, not an empty string, when the cell is DBNull. The
                ' end date below does the same.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access6 As New ClsParameterAccess
                If Access6._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Date_Max_For_Edition_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' The edition date limit is its own record, read from its own column, even when it
                ' holds the same value as Date_Max above.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Date_Max_For_Edition_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access7 As New ClsParameterAccess
                If Access7._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_DirectFromAddressDownload_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' A filled cell passes whatever object the grid holds, while a DBNull cell passes
                ' the String "False", so the two cases need not share a type.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_DirectFromAddressDownload_TbEncryptDecrypt
                ' This flag falls back to the string "False", not 0, when the cell is DBNull.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value), "False", Row.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access2 As New ClsParameterAccess
                If Access2._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_EndDateLicense_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Records of one row are inserted in the order of these blocks, so the end date is
                ' the tenth of the 28 and comes right after the direct-download flag.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_EndDateLicense_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access1 As New ClsParameterAccess
                If Access1._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_FamilyOne_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Signatory names, family names and posts fall back to an empty string when the
                ' cell is DBNull.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_FamilyOne_TbEncryptDecrypt
                ' The Form580 settings are written in One/Two pairs, family first, then name, then
                ' post. That makes six records, the 11th to the 16th, and each pair reads two
                ' separate columns.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                ' From here on the access variables carry descriptive names instead of numbers,
                ' but each still serves a single insert.
                Dim Access_Insert As New ClsParameterAccess
                If Access_Insert._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_FamilyTwo_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_FamilyTwo_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertFamilyTwo As New ClsParameterAccess
                If Access_InsertFamilyTwo._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_NameOne_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Name one is the 13th record and comes after both family records, not directly
                ' after family one.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_NameOne_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertNameOne As New ClsParameterAccess
                If Access_InsertNameOne._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_NameTwo_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_NameTwo_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertNameTwo As New ClsParameterAccess
                If Access_InsertNameTwo._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_PostOne_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' Post one and post two close the Form580 group as the 15th and 16th records.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_PostOne_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertPostOne As New ClsParameterAccess
                If Access_InsertPostOne._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_Form580_PostTwo_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_Form580_PostTwo_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value), "", Row.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertPostTwo As New ClsParameterAccess
                If Access_InsertPostTwo._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_IP_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_IP_TbEncryptDecrypt
                ' A DBNull IP cell is stored as 0, the numeric default, not as an empty string.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_IP_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_IP_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access3 As New ClsParameterAccess
                ' The IP record is the 17th of the row. Because of its 0 fallback, a DBNull cell
                ' and a cell holding 0 are stored alike.
                If Access3._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_IS_Main_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_IS_Main_TbEncryptDecrypt
                ' Falls back to 0 when DBNull, as do MaxValue, TypeDataBase and VersionSoftware
                ' below.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access9 As New ClsParameterAccess
                If Access9._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If


                'Reference_MaxValue_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' IS_Main and MaxValue are the 18th and 19th records. For both, a cell holding 0
                ' and a DBNull cell produce the same stored value, so the file cannot tell them
                ' apart.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_MaxValue_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access8 As New ClsParameterAccess
                If Access8._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_NameComputer_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_NameComputer_TbEncryptDecrypt
                ' The machine name falls back to an empty string when the cell is DBNull.
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value), "", Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_InsertNameComputer As New ClsParameterAccess
                ' The machine name, the 20th record, is taken from the grid cell as entered. This
                ' handler does not read the name of the computer it runs on.
                If Access_InsertNameComputer._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_NameMisarel_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' The Misarel and Riasat settings alternate as name, name, family, family, post,
                ' post, which are records 21 to 26. Misarel comes first in each pair, and every
                ' one of them falls back to an empty string.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_NameMisarel_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value), "", Row.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Name_Misarel As New ClsParameterAccess
                If Access_Name_Misarel._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_NameRiasat_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' NameRiasat, the 22nd record, reads its own column even when that column holds
                ' the same text as NameMisarel.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_NameRiasat_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value), "", Row.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Name_Riasat As New ClsParameterAccess
                If Access_Name_Riasat._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_FamilyMisarel_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' FamilyMisarel, the 23rd record, follows both name records rather than
                ' NameMisarel directly.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_FamilyMisarel_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value), "", Row.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Name_Family_Misarel As New ClsParameterAccess
                If Access_Name_Family_Misarel._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_FamilyRiasat_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' FamilyRiasat is the 24th record. Like every setting, its relation and
                ' Id_TbMantaghe come from the same row cells as the other 27.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_FamilyRiasat_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value), "", Row.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Name_Family_Riasat As New ClsParameterAccess
                If Access_Name_Family_Riasat._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_PostMisarel_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' PostMisarel and PostRiasat, the 25th and 26th records, end the alternating
                ' group.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_PostMisarel_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value), "", Row.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Post_Misarel As New ClsParameterAccess
                If Access_Post_Misarel._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_PostRiasat_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_PostRiasat_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value), "", Row.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access_Post_Riyasat As New ClsParameterAccess
                If Access_Post_Riyasat._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_TypeDataBase_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' This stores the row's own TypeDataBase cell as a setting value, with 0 for
                ' DBNull. It is separate from ClsGlobal._TypeDataBase.License, which every call
                ' passes as its database argument.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_TypeDataBase_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access13 As New ClsParameterAccess
                If Access13._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

                'Reference_VersionSoftware_TbEncryptDecrypt
                Info = New ClsParameter.InfoTable
                ' VersionSoftware is the 28th and last record of the row. After its insert the
                ' loop moves on to the next grid row.
                Info._Type_TbPara = ClsGlobal._TypeTable._Reference_VersionSoftware_TbEncryptDecrypt
                Info._Value_TbPara = IIf(IsDBNull(Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value)
                Info._Relation_TbPara = IIf(IsDBNull(Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), 0, Row.Cells("Reference_Relation_TbEncryptDecrypt").Value)
                Info._Update_Relation_TbPara = ClsGlobal._Updated._Yes
                Info._Id_TbMantaghe = IIf(IsDBNull(Row.Cells("Id_TbMantaghe").Value), 0, Row.Cells("Id_TbMantaghe").Value)
                Dim Access14 As New ClsParameterAccess
                ' No message follows the last insert. The handler returns to the form once every
                ' row has been written.
                If Access14._Insert(Info, ClsGlobal._TypeDataBase.License, OpenFileDialog1.FileName) <> -1 Then
                End If

            Next
        End If
    End Sub
End Class
