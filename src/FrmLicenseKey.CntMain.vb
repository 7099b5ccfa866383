' Handles the commands of the CntMain context menu: deleting the current grid row, loading a file,
' updating a file's schema, clearing duplicate items, and choosing which menu items are visible.
' Every handler branches on _Type_Data_Proccess, which the handlers share as form state along with
' _Path and _var_DataBase. The load-from-file handler sets _Path, and the delete, update and
' duplicate-clearing calls then use that path. After a change, handlers call _LoadData(False) to
' refresh grdinfo; loading a new file calls _LoadData(True) instead.
Imports Janus.Windows.GridEX
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the record behind the current grid row. In the site-license mode, one row maps to
    ''' one ClsTbEncryptDecryptAccess record. In every other mode, a row is assembled from ten
    ''' separate parameter records, each with its own ID column, and they are deleted one at a time
    ''' below.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' A DBNull ID is mapped to -1, and -1 means there is no stored record, so nothing is
            ' deleted, nothing is reloaded and no message is shown.
            If IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value), -1, grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value) <> -1 Then
                Dim Obj_Class_Del As New ClsTbEncryptDecryptAccess
                If Obj_Class_Del.Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value), -1, grdinfo.CurrentRow.Cells("ID_TbEncryptDecrypt").Value), ClsGlobal._TypeDataBase.None, "") = True Then
                    _LoadData(False)
                Else
                    MsgBox("عدم حذف اطلاعات انتخاب شده", MsgBoxStyle.Critical)
                End If
            End If
            ' Leaving here keeps the site-license mode out of the parameter deletions below,
            ' whether or not the delete succeeded.
            Exit Sub
        End If

        ' Var_Bool_Del gates a chain: each later deletion runs only if every earlier one returned
        ' True. The first failure stops the chain, leaving the row's remaining parameter records
        ' in place, and the grid is not reloaded. No message is shown on failure in this path.
        Dim Var_Bool_Del As Boolean = True
        Dim Delete_EndDateLicense As New ClsParameterAccess
        ' A DBNull ID column is passed as -1; what _Delete does with -1 is decided inside
        ' ClsParameterAccess.
        Var_Bool_Del = Delete_EndDateLicense._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value), -1, grdinfo.CurrentRow.Cells("ID_EndDateLicense").Value), _var_DataBase, _Path)

        If Var_Bool_Del = True Then
            Dim Delete_Date_Max As New ClsParameterAccess
            Var_Bool_Del = Delete_Date_Max._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max").Value), -1, grdinfo.CurrentRow.Cells("ID_Date_Max").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_Date_Max_For_Edition As New ClsParameterAccess
            Var_Bool_Del = Delete_Date_Max_For_Edition._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value), -1, grdinfo.CurrentRow.Cells("ID_Date_Max_For_Edition").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_IP As New ClsParameterAccess
            Var_Bool_Del = Delete_IP._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IP").Value), -1, grdinfo.CurrentRow.Cells("ID_IP").Value), _var_DataBase, _Path)
        End If


        If Var_Bool_Del = True Then
            Dim Delete_IS_Main As New ClsParameterAccess
            Var_Bool_Del = Delete_IS_Main._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_IS_Main").Value), -1, grdinfo.CurrentRow.Cells("ID_IS_Main").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_MaxValue As New ClsParameterAccess
            Var_Bool_Del = Delete_MaxValue._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_MaxValue").Value), -1, grdinfo.CurrentRow.Cells("ID_MaxValue").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_NameComputer As New ClsParameterAccess
            Var_Bool_Del = Delete_NameComputer._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_NameComputer").Value), -1, grdinfo.CurrentRow.Cells("ID_NameComputer").Value), _var_DataBase, _Path)
        End If


        If Var_Bool_Del = True Then
            Dim Delete_Region As New ClsParameterAccess
            Var_Bool_Del = Delete_Region._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_Region").Value), -1, grdinfo.CurrentRow.Cells("ID_Region").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_TypeDataBase As New ClsParameterAccess
            Var_Bool_Del = Delete_TypeDataBase._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value), -1, grdinfo.CurrentRow.Cells("ID_TypeDataBase").Value), _var_DataBase, _Path)
        End If

        If Var_Bool_Del = True Then
            Dim Delete_VersionSoftware As New ClsParameterAccess
            Var_Bool_Del = Delete_VersionSoftware._Delete(IIf(IsDBNull(grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value), -1, grdinfo.CurrentRow.Cells("ID_VersionSoftware").Value), _var_DataBase, _Path)
        End If

        ' The grid is refreshed only when all ten deletions succeeded.
        If Var_Bool_Del = True Then
            _LoadData(False)
        End If

    End Sub

    ''' <summary>
    ''' The file filter depends on the mode. In any mode other than the three listed, no filter is
    ''' set, so any file can be picked.
    ''' </summary>
    Private Sub BtnLoadFromFile_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnLoadFromFile.Click
        Dim Open As New OpenFileDialog

        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            Open.Filter = "Licenses Files|*.kgl"
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            Open.Filter = "Keys Files|*.kgk"
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then
            Open.Filter = "Main Bank Files|*.kdb"
        End If
        If Open.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' _Path is replaced as soon as the dialog returns OK, even if validation then fails,
            ' so later commands use the newly chosen path.
            _Path = Open.FileName
            If _Validation_File() = True Then
                ' True is passed here, unlike the False used after edits, because a different file
                ' has just been opened.
                _LoadData(True)
            Else : MsgBox(" ", MsgBoxStyle.Critical)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the schema update that matches the mode. Key and license files go through
    ''' _Alter_ClsTbParameter with _Path, and the site-license mode goes through
    ''' _Alter_ClsTbEncryptDecryptData with no path. Any other mode opens a FrmUpdateDataBase dialog
    ''' set up for the local database at _Path as a backup. Every branch ends in a success
    ''' (Information) or failure (Critical) message.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnUpdate.Click
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            If FrmUpdateDataBase._Alter_ClsTbParameter(ClsGlobal._TypeDataBase.Key, _Path, False) = True Then
                MsgBox("به روزرسانی با موفقیت انجام شد", MsgBoxStyle.Information)
            Else
                MsgBox("به روزرسانی انجام نشد", MsgBoxStyle.Critical)
            End If
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            If FrmUpdateDataBase._Alter_ClsTbParameter(ClsGlobal._TypeDataBase.License, _Path, False) = True Then
                MsgBox("به روزرسانی با موفقیت انجام شد", MsgBoxStyle.Information)
            Else
                MsgBox("به روزرسانی انجام نشد", MsgBoxStyle.Critical)
            End If
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            If FrmUpdateDataBase._Alter_ClsTbEncryptDecryptData(ClsGlobal._TypeDataBase.None, "") = True Then
                MsgBox("به روزرسانی با موفقیت انجام شد", MsgBoxStyle.Information)
            Else
                MsgBox("به روزرسانی انجام نشد", MsgBoxStyle.Critical)
            End If
        Else
            Dim Frm As New FrmUpdateDataBase
            Frm._Var_Type_DataBase = ClsGlobal._TypeDataBase.Local
            Frm._For_BackUp = True
            Frm._Var_StrPath = _Path
            ' Only DialogResult.OK counts as success; closing the dialog any other way shows the
            ' failure message.
            If Frm.ShowDialog = DialogResult.OK Then
                MsgBox("به روزرسانی با موفقیت انجام شد", MsgBoxStyle.Information)
            Else
                MsgBox("به روزرسانی انجام نشد", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the grid's current ClsParameterView, with the database type that matches the mode, to
    ''' _Clear_Duplicate_Item, then assigns the view back as the DataSource. The cast expects
    ''' grdinfo to be bound to a ClsParameterView in these three modes.
    ''' </summary>
    Private Sub BtnClearDupcicate_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnClearDupcicate.Click
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            With grdinfo
                Dim ClsView As ClsParameterView = .DataSource
                FrmConnectLicense._Clear_Duplicate_Item(ClsView, ClsGlobal._TypeDataBase.Key, _Path)
                .DataSource = ClsView
            End With
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            With grdinfo
                Dim ClsView As ClsParameterView = .DataSource
                FrmConnectLicense._Clear_Duplicate_Item(ClsView, ClsGlobal._TypeDataBase.License, _Path)
                .DataSource = ClsView
            End With
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then
            With grdinfo
                Dim ClsView As ClsParameterView = .DataSource
                FrmConnectLicense._Clear_Duplicate_Item(ClsView, ClsGlobal._TypeDataBase.Parameter, _Path)
                .DataSource = ClsView
            End With
        End If
        ' The reload runs in every mode, including modes with no duplicate clearing, so the grid
        ' shows the stored data afterwards.
        _LoadData(False)
    End Sub

    ''' <summary>
    ''' Each time the menu opens, this sets Visible to True for the commands that fit the mode. It
    ''' never sets any item to False, so hidden items depend on their starting settings, and an item
    ''' shown once stays shown if the mode later changes.
    ''' </summary>
    Private Sub CntMain_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntMain.Popup
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._Key Then
            BtnLoadFromFile.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnUpdate.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnClearDupcicate.Visible = Janus.Windows.UI.InheritableBoolean.True

        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            BtnLoadFromFile.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnRegisterCurrntVersionForAll.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnRegisterFullItemForAllSelected.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnUpdate.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnClearDupcicate.Visible = Janus.Windows.UI.InheritableBoolean.True
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._MainDataBaseLocal Then
            BtnLoadFromFile.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnUpdate.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnClearDupcicate.Visible = Janus.Windows.UI.InheritableBoolean.True
        Else
            BtnConfrimMainDataBaseByThisFile.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnRegisterCurrntVersionForAll.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnRegisterFullItemForAllSelected.Visible = Janus.Windows.UI.InheritableBoolean.True

            splDescrypt.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnDescryptAll.Visible = Janus.Windows.UI.InheritableBoolean.True
            splSite.Visible = Janus.Windows.UI.InheritableBoolean.True
            CntExportTextFileLicense.Visible = Janus.Windows.UI.InheritableBoolean.True
            CntExportTextFileModiran.Visible = Janus.Windows.UI.InheritableBoolean.True
            BtnCreateLicenseFile.Visible = Janus.Windows.UI.InheritableBoolean.True

        End If
        ' These items are made visible in every mode.
        splOther.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
        BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True

    End Sub

End Class
