' Applies one set of license settings, entered once in a FrmUpdateLicenseKeyForAll dialog, to
' every record in grdinfo, then calls _LoadData to refresh that grid. The form field
' _Type_Data_Proccess picks the storage. In _License mode each setting is its own
' ClsParameterAccess record in the License database at _Path, and the row's per-parameter id cell
' decides between update and insert. In _License_For_Site mode a row's settings are encrypted with
' that row's Id_TbMantaghe, decrypted back, and saved as one ClsTbEncryptDecryptAccess record only
' when every round trip matches. Control runs from the dialog, through the grid row by row, and
' ends with the reload, so the next run sees the ids this one created.
Imports Janus.Windows.GridEX
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the values entered once in FrmUpdateLicenseKeyForAll onto every record of grdinfo. In
    ''' _License mode each value is its own parameter record, updated or inserted per row. In
    ''' _License_For_Site mode all values of a row go into one encrypt/decrypt record, keyed by that
    ''' row's region. The grid is reloaded at the end in every case.
    ''' </summary>
    Private Sub BtnRegisterFullItemForAllSelected_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRegisterFullItemForAllSelected.Click
        ' Any other _Type_Data_Proccess writes nothing and goes straight to the reload.
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            ' The dialog is shown modally and stays referenced afterwards. A form closed from
            ' ShowDialog is hidden rather than disposed, so its text boxes can still be read for
            ' every row of the loop below.
            Dim FrmR As New FrmUpdateLicenseKeyForAll
            ' Cancelling the dialog writes nothing for any row.
            If FrmR.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Every record in the grid gets the same values, and each row is handled on its
                ' own.
                For i As Integer = 0 To grdinfo.RecordCount - 1
                    ' GetRow(i) walks the records by index, so with three records i takes 0, 1 and
                    ' 2. With no records the body never runs, and only the reload at the end has
                    ' an effect.
                    Dim row As GridEXRow = grdinfo.GetRow(i)
                    ' Each parameter gets a fresh InfoTable, so an _Id_TbPara set for one
                    ' parameter cannot leak into the insert of the next.
                    Dim Info As New ClsParameter.InfoTable
                    ' An empty text box means "leave this parameter as it is": no record is
                    ' updated or inserted for it on any row.
                    If FrmR.TxtVersionSoftware.Text <> String.Empty Then
                        ' The type constant, the text box and the ID_ cell named in each block
                        ' must all refer to the same parameter. Pairing a type with another
                        ' parameter's id cell would overwrite or duplicate the wrong record.
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._VersionSoftware
                        ' Text is stored exactly as typed. A box holding only spaces is not
                        ' String.Empty, so it passes the check above and its spaces are written to
                        ' every row.
                        Info._Value_TbPara = FrmR.TxtVersionSoftware.Text
                        ' Set on both the update and the insert path, so every parameter record
                        ' this branch writes carries _Updated._Yes.
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' A DBNull or 0 id means this row has no record of this parameter yet, so
                        ' one is inserted. Any other id updates that record. IIf evaluates both
                        ' arms, so the cell is always read, and the comparison is made on Object.
                        If IIf(IsDBNull(row.Cells("ID_VersionSoftware").Value), 0, row.Cells("ID_VersionSoftware").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_VersionSoftware").Value
                            ' Each write creates its own access object. All of them in this branch
                            ' target ClsGlobal._TypeDataBase.License at the form's _Path.
                            Dim _Upd_Parameter As New ClsParameterAccess
                            ' On this path only _Id_TbPara identifies the record. _Relation_TbPara
                            ' and _Id_TbMantaghe stay at the defaults of the new InfoTable.
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            ' Relation and Id_TbMantaghe are copied from the row only when
                            ' inserting, so the new record belongs to the same relation and region
                            ' as the row it was created for.
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            ' Example: a row whose ID_VersionSoftware is DBNull and whose Relation
                            ' cell is 5 gets a new VersionSoftware record with relation 5 and that
                            ' row's region.
                            Dim _Ins_Parameter As New ClsParameterAccess
                            ' The returned value is only compared with -1. The new id is not
                            ' written into ID_VersionSoftware during this pass.
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    ' A fresh InfoTable again. Reusing the previous one would carry its
                    ' _Id_TbPara, _Relation_TbPara and _Id_TbMantaghe into this parameter.
                    Info = New ClsParameter.InfoTable
                    ' Same shape as the block above: the text check, then an update when
                    ' ID_AddressDownloadReportOne is neither DBNull nor 0, otherwise an insert.
                    ' Example: an id of 17 updates record 17. DBNull becomes 0 in IIf, and since 0
                    ' <> 0 is False, it leads to an insert.
                    If FrmR.TxtAddressDownloadReportOne.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._AddressDownloadReportOne_TbPara
                        Info._Value_TbPara = FrmR.TxtAddressDownloadReportOne.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' A stored 0 and DBNull end the same way here, both leading to an insert,
                        ' because the fallback value and the tested value are both 0.
                        If IIf(IsDBNull(row.Cells("ID_AddressDownloadReportOne").Value), 0, row.Cells("ID_AddressDownloadReportOne").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_AddressDownloadReportOne").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            ' The insert takes relation and region from this row, as the
                            ' VersionSoftware block does. Nothing carries over from that block,
                            ' because Info was recreated.
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    Info = New ClsParameter.InfoTable
                    ' In this branch SoftwareOne comes after ReportOne. The order has no effect on
                    ' the result, because each parameter is written as a separate record with its
                    ' own id cell.
                    If FrmR.TxtAddressDownloadSoftwareOne.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._AddressDownloadSoftwareOne
                        Info._Value_TbPara = FrmR.TxtAddressDownloadSoftwareOne.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' With Option Strict off the late-bound comparison converts the cell
                        ' value. If the cell held the text "5", it would compare as 5 <> 0 and
                        ' take the update branch. Text that cannot be converted would throw.
                        If IIf(IsDBNull(row.Cells("ID_AddressDownloadSoftwareOne").Value), 0, row.Cells("ID_AddressDownloadSoftwareOne").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_AddressDownloadSoftwareOne").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    Info = New ClsParameter.InfoTable
                    ' The fourth text-guarded parameter follows the same rule: an id of 0 or
                    ' DBNull inserts, and any other id updates.
                    If FrmR.TxtAddressDownloadReportTwo.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._AddressDownloadReportTwo_TbPara
                        Info._Value_TbPara = FrmR.TxtAddressDownloadReportTwo.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        If IIf(IsDBNull(row.Cells("ID_AddressDownloadReportTwo").Value), 0, row.Cells("ID_AddressDownloadReportTwo").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_AddressDownloadReportTwo").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            ' The region written on insert comes from Id_TbMantaghe, the same cell
                            ' the _License_For_Site branch uses as its encryption key.
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    Info = New ClsParameter.InfoTable
                    ' This is the last parameter that uses 0 as the missing-id marker. The blocks
                    ' after it test against -1.
                    If FrmR.TxtAddressDownloadSoftwareTwo.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._AddressDownloadSoftwareTwo
                        Info._Value_TbPara = FrmR.TxtAddressDownloadSoftwareTwo.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' Example: ID_AddressDownloadSoftwareTwo = 0 leads to an insert here. The
                        ' same 0 in ID_DirectFromAddressDownload below would lead to an update
                        ' with id 0.
                        If IIf(IsDBNull(row.Cells("ID_AddressDownloadSoftwareTwo").Value), 0, row.Cells("ID_AddressDownloadSoftwareTwo").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_AddressDownloadSoftwareTwo").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    ' Not guarded by a text check: the radio button always has a state, so this
                    ' parameter is written on every row each time, as True or False.
                    Info = New ClsParameter.InfoTable
                    '_برای از دستگاه دانلود شود
                    Info._Type_TbPara = ClsGlobal._TypeParameterTable._DirectFromAddressDownload
                    Info._Value_TbPara = FrmR.RdoIsDirectFromAddressDownload.Checked
                    ' This always-written parameter is marked as updated too, so every confirmed
                    ' run sends an update or an insert for it on every row.
                    Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                    ' From here on a missing id maps to -1 rather than 0, so only DBNull leads to
                    ' an insert. A stored 0 takes the update branch with id 0.
                    If IIf(IsDBNull(row.Cells("ID_DirectFromAddressDownload").Value), -1, row.Cells("ID_DirectFromAddressDownload").Value) <> -1 Then
                        '_آپدیت رکورد
                        Info._Id_TbPara = row.Cells("ID_DirectFromAddressDownload").Value
                        ' Example: an id of 42 updates record 42. DBNull becomes -1, and since -1
                        ' <> -1 is False, the row gets an insert.
                        Dim _Upd_Parameter As New ClsParameterAccess
                        If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                        End If
                    Else
                        'درج رکورد
                        Info._Relation_TbPara = row.Cells("Relation").Value
                        ' Inserted with the row's relation and region, so a row that had no such
                        ' record gets one on the first confirmed run. The reload then shows its
                        ' id.
                        Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                        Dim _Ins_Parameter As New ClsParameterAccess
                        If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                        End If
                    End If
                    ' Caption, like the remaining parameters, is skipped when its box is empty and
                    ' uses -1 as the missing-id marker.
                    Info = New ClsParameter.InfoTable
                    If FrmR.TxtCaptionVersionSoftware.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._CaptionVersionSoftware
                        Info._Value_TbPara = FrmR.TxtCaptionVersionSoftware.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' Example: DBNull gives -1 and an insert. Any stored id, including 0, is
                        ' passed to _Update as _Id_TbPara.
                        If IIf(IsDBNull(row.Cells("ID_CaptionVersionSoftware").Value), -1, row.Cells("ID_CaptionVersionSoftware").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_CaptionVersionSoftware").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    Info = New ClsParameter.InfoTable
                    ' Values are stored as the typed text; nothing here checks the format of dates
                    ' or numbers.
                    If FrmR.TxtDate_Max.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._Date_Max
                        ' Whatever date format was typed is kept, and every row receives the
                        ' identical string.
                        Info._Value_TbPara = FrmR.TxtDate_Max.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' The same -1 rule holds for Date_Max: only a DBNull in ID_Date_Max leads
                        ' to an insert.
                        If IIf(IsDBNull(row.Cells("ID_Date_Max").Value), -1, row.Cells("ID_Date_Max").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_Date_Max").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If

                    ' Date_Max_For_Edition follows the same pattern, with its own text box, id
                    ' cell and type constant.
                    Info = New ClsParameter.InfoTable
                    If FrmR.TxtDate_Max_For_Edition.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._Date_Max_For_Edition
                        Info._Value_TbPara = FrmR.TxtDate_Max_For_Edition.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        If IIf(IsDBNull(row.Cells("ID_Date_Max_For_Edition").Value), -1, row.Cells("ID_Date_Max_For_Edition").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_Date_Max_For_Edition").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If


                    ' EndDateLicense uses the same guard and the same -1 rule. An empty box leaves
                    ' each row's end-date record as it is.
                    Info = New ClsParameter.InfoTable
                    If FrmR.TxtEndDateLicense.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._EndDateLicense
                        Info._Value_TbPara = FrmR.TxtEndDateLicense.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        If IIf(IsDBNull(row.Cells("ID_EndDateLicense").Value), -1, row.Cells("ID_EndDateLicense").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_EndDateLicense").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                    ' IS_Main is taken from a text box, not a check box, so whatever is typed is
                    ' stored as its value.
                    Info = New ClsParameter.InfoTable
                    If FrmR.TxtIS_Main.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._IS_Main
                        Info._Value_TbPara = FrmR.TxtIS_Main.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        If IIf(IsDBNull(row.Cells("ID_IS_Main").Value), -1, row.Cells("ID_IS_Main").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_IS_Main").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If

                    ' MaxValue is the last parameter written for the row. The loop then moves to
                    ' the next record, which starts with a fresh InfoTable at the top.
                    Info = New ClsParameter.InfoTable
                    If FrmR.TxtMaxValue.Text <> String.Empty Then
                        Info._Type_TbPara = ClsGlobal._TypeParameterTable._MaxValue
                        Info._Value_TbPara = FrmR.TxtMaxValue.Text
                        Info._Update_Value_TbPara = ClsGlobal._Updated._Yes
                        ' Example: a row with ID_MaxValue 9 and TxtMaxValue "100" updates record 9
                        ' to "100".
                        If IIf(IsDBNull(row.Cells("ID_MaxValue").Value), -1, row.Cells("ID_MaxValue").Value) <> -1 Then
                            '_آپدیت رکورد
                            Info._Id_TbPara = row.Cells("ID_MaxValue").Value
                            Dim _Upd_Parameter As New ClsParameterAccess
                            If _Upd_Parameter._Update(Info, ClsGlobal._TypeDataBase.License, _Path) Then
                            End If
                        Else
                            'درج رکورد
                            Info._Relation_TbPara = row.Cells("Relation").Value
                            Info._Id_TbMantaghe = row.Cells("Id_TbMantaghe").Value
                            Dim _Ins_Parameter As New ClsParameterAccess
                            If _Ins_Parameter._Insert(Info, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                            End If
                        End If
                    End If
                Next
            End If
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' Cleared when the user declines to go on after a failed check. The loop then stops,
            ' and later rows are left unwritten.
            Dim _Flg As Boolean = True
            ' A manual counter is used instead of For because the loop must also stop when _Flg is
            ' cleared. 0 is GetRow's index for the first record.
            Dim i As Integer = 0
            ' This dialog instance is separate from the one in the _License branch. Only one of
            ' the two branches runs per click.
            Dim FrmR As New FrmUpdateLicenseKeyForAll
            ' On Cancel neither i nor _Flg is used, and control goes straight to the reload.
            If FrmR.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' And does not short-circuit, so both conditions are evaluated on each pass;
                ' neither has side effects.
                While i < grdinfo.RecordCount And _Flg = True
                    ' Only two cells of this row are read in this branch: Id_TbMantaghe for the
                    ' key, and ID_TbEncryptDecrypt for choosing between update and insert.
                    Dim RowLicenseKey As GridEXRow = grdinfo.GetRow(i)
                    ' One record per row holds every setting three times: the entered reference
                    ' text, its encryption, and the decryption of that encryption.
                    Dim Info As New ClsTbEncryptDecryptData.InfoTable
                    ' Info is created once per row, before any field is set, so values from the
                    ' previous row never carry over. A field whose box is empty keeps the default
                    ' of a new InfoTable.
                    If FrmR.TxtVersionSoftware.Text <> String.Empty Then
                        Info._Reference_VersionSoftware_TbEncryptDecrypt = FrmR.TxtVersionSoftware.Text
                        ' The key depends on the row's Id_TbMantaghe, so the same entered value is
                        ' encrypted per region. A DBNull region is encrypted with 0. CInt throws
                        ' if the cell holds a value it cannot convert.
                        Info._Encrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_VersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        ' Decrypting straight back is the round-trip check tested below. It must
                        ' use exactly the arguments given to _Set_ValueEncrypt, or the comparison
                        ' fails for a correct encryption.
                        Info._Decrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_VersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If

                    ' Each pair of calls repeats the region lookup. Example: Id_TbMantaghe 3
                    ' passes 3 to both _Set_ValueEncrypt and _Set_ValueDecrypt, while DBNull
                    ' passes 0 to both.
                    If FrmR.TxtAddressDownloadSoftwareOne.Text <> String.Empty Then
                        Info._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = FrmR.TxtAddressDownloadSoftwareOne.Text
                        Info._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    ' Same three-step assignment as above: the reference text, its encryption,
                    ' then the decryption of that encryption.
                    If FrmR.TxtAddressDownloadReportOne.Text <> String.Empty Then
                        Info._Reference_AddressDownloadReportOne_TbEncryptDecrypt = FrmR.TxtAddressDownloadReportOne.Text
                        Info._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_AddressDownloadReportOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    ' The field order here differs from the _License branch. It does not matter,
                    ' because all fields go into one record that is saved once, after the check.
                    If FrmR.TxtAddressDownloadSoftwareTwo.Text <> String.Empty Then
                        Info._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = FrmR.TxtAddressDownloadSoftwareTwo.Text
                        Info._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    If FrmR.TxtAddressDownloadReportTwo.Text <> String.Empty Then
                        Info._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = FrmR.TxtAddressDownloadReportTwo.Text
                        Info._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_AddressDownloadReportTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If


                    ' Written on every row, as in the _License branch, because the radio button
                    ' always has a value.
                    Info._Reference_DirectFromAddressDownload_TbEncryptDecrypt = FrmR.RdoIsDirectFromAddressDownload.Checked
                    ' Because this field is set on every row, its round trip is part of the check
                    ' below even when every text box was left empty.
                    Info._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_DirectFromAddressDownload_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    ' Decrypted with the same region key and arguments as the line above, which
                    ' the equality check relies on.
                    Info._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                    If FrmR.TxtCaptionVersionSoftware.Text <> String.Empty Then
                        Info._Reference_CaptionVersionSoftware_TbEncryptDecrypt = FrmR.TxtCaptionVersionSoftware.Text
                        Info._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_CaptionVersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If

                    ' Example: with regions 1 and 2 on two rows, the same TxtDate_Max text is
                    ' encrypted with a different key argument per row, and each result must
                    ' decrypt back to that same text.
                    If FrmR.TxtDate_Max.Text <> String.Empty Then
                        Info._Reference_Date_Max_TbEncryptDecrypt = FrmR.TxtDate_Max.Text
                        Info._Encrypt_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_Date_Max_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_Date_Max_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If

                    If FrmR.TxtDate_Max_For_Edition.Text <> String.Empty Then
                        Info._Reference_Date_Max_For_Edition_TbEncryptDecrypt = FrmR.TxtDate_Max_For_Edition.Text
                        Info._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_Date_Max_For_Edition_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    If FrmR.TxtEndDateLicense.Text <> String.Empty Then
                        Info._Reference_EndDateLicense_TbEncryptDecrypt = FrmR.TxtEndDateLicense.Text
                        Info._Encrypt_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_EndDateLicense_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_EndDateLicense_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    ' Relation here comes from the dialog and is the same for every row. The
                    ' _License branch instead takes Relation from each row's own cell.
                    If FrmR.TxtRelation.Text <> String.Empty Then
                        ' Relation is stored inside the encrypted record with the other settings.
                        ' In the _License branch it is instead a field copied onto each inserted
                        ' parameter record.
                        Info._Reference_Relation_TbEncryptDecrypt = FrmR.TxtRelation.Text
                        ' Encrypted with the row's region like every other field, so identical
                        ' relation text is still encrypted once per row.
                        Info._Encrypt_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_Relation_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_Relation_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If


                    ' IS_Main, like the other text settings, is encrypted as plain typed text with
                    ' no format check.
                    If FrmR.TxtIS_Main.Text <> String.Empty Then
                        Info._Reference_IS_Main_TbEncryptDecrypt = FrmR.TxtIS_Main.Text
                        Info._Encrypt_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_IS_Main_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_IS_Main_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If
                    ' MaxValue is the last field filled. After it the record is complete, and the
                    ' round trips of all fields are compared.
                    If FrmR.TxtMaxValue.Text <> String.Empty Then
                        Info._Reference_MaxValue_TbEncryptDecrypt = FrmR.TxtMaxValue.Text
                        Info._Encrypt_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(Info._Reference_MaxValue_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                        Info._Decrypt_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(Info._Encrypt_MaxValue_TbEncryptDecrypt, CInt(IIf(IsDBNull(RowLicenseKey.Cells("Id_TbMantaghe").Value), 0, RowLicenseKey.Cells("Id_TbMantaghe").Value)), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                    End If

                    ' A row is saved only if every decrypted value equals what was entered. All
                    ' thirteen fields take part, including those left empty in the dialog and so
                    ' never assigned on this Info.
                    If Info._Reference_VersionSoftware_TbEncryptDecrypt = Info._Decrypt_VersionSoftware_TbEncryptDecrypt And Info._Reference_AddressDownloadReportOne_TbEncryptDecrypt = Info._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt And Info._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = Info._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt And _
                        Info._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = Info._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt And Info._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = Info._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt And Info._Reference_DirectFromAddressDownload_TbEncryptDecrypt = Info._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt And Info._Reference_CaptionVersionSoftware_TbEncryptDecrypt = Info._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt And Info._Reference_Date_Max_TbEncryptDecrypt = Info._Decrypt_Date_Max_TbEncryptDecrypt And _
                        Info._Reference_Date_Max_For_Edition_TbEncryptDecrypt = Info._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt And Info._Reference_EndDateLicense_TbEncryptDecrypt = Info._Decrypt_EndDateLicense_TbEncryptDecrypt And Info._Reference_Relation_TbEncryptDecrypt = Info._Decrypt_Relation_TbEncryptDecrypt And Info._Reference_IS_Main_TbEncryptDecrypt = Info._Decrypt_IS_Main_TbEncryptDecrypt And _
                        Info._Reference_MaxValue_TbEncryptDecrypt = Info._Decrypt_MaxValue_TbEncryptDecrypt Then
                        ' A DBNull or 0 ID_TbEncryptDecrypt means the row has no encrypted record
                        ' yet, so one is inserted. Otherwise the existing record is updated by its
                        ' id.
                        If IIf(IsDBNull(RowLicenseKey.Cells("ID_TbEncryptDecrypt").Value), 0, RowLicenseKey.Cells("ID_TbEncryptDecrypt").Value) <> 0 Then
                            '_آپدیت رکورد
                            Info._ID_TbEncryptDecrypt = CLng(RowLicenseKey.Cells("ID_TbEncryptDecrypt").Value)
                            ' CLng converts the cell's id for _ID_TbEncryptDecrypt. Update then
                            ' receives the whole Info, including fields left at their defaults
                            ' because their boxes were empty.
                            Dim _Upd As New ClsTbEncryptDecryptAccess
                            ' This table is written with _TypeDataBase.None and an empty path, not
                            ' through the License database at _Path used by the other branch.
                            If _Upd.Update(Info, ClsGlobal._TypeDataBase.None, "") Then
                            End If
                        Else
                            ' The insert path sets no _ID_TbEncryptDecrypt. The row's region
                            ' reaches the record only as the key used for encryption.
                            Dim _Ins As New ClsTbEncryptDecryptAccess
                            ' Rows are handled independently, so two rows that both show DBNull in
                            ' ID_TbEncryptDecrypt each get their own inserted record in the same
                            ' run.
                            If _Ins.Insert(Info, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                            End If
                        End If
                    Else
                        ' The failing row is not saved. Yes moves on to the next row. No ends the
                        ' loop, leaving the earlier rows saved and the rest unchanged.
                        _Flg = MsgBox("خطا در در کد گذاری ، آیا می خواهید ادامه دهید", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes
                    End If
                    ' Advances after both saved and failed rows, so a failed row is never retried.
                    i += 1
                End While
            End If
        End If
        ' Reload so that the ids of newly inserted records reach the grid. Without it a second run
        ' would still see DBNull ids and insert again instead of updating. This also runs after
        ' Cancel.
        _LoadData(False)
    End Sub

End Class
