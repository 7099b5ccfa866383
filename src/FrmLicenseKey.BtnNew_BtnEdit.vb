' Saves license and configuration data from two toolbar handlers, add and edit, which branch the
' same way on _Type_Data_Proccess. Outside site mode each handler opens FrmInsertLicenseKey
' modally and shows it again while it returns Retry. On OK it asks the closed dialog for one
' ClsParameter.InfoTable per ClsGlobal.Parameter key and inserts or updates each one through its
' own ClsParameterAccess call. In site mode each handler opens FrmInsertLicenseKey_For_Site and
' stores the single ClsTbEncryptDecryptData.InfoTable it returns through
' ClsTbEncryptDecryptAccess. Both handlers read the form fields _Type_Data_Proccess,
' _Default_Type_Descrypt, _var_DataBase and _Path, and call _LoadData(False) after saving; every
' saved value is read from the dialog only after it has closed with OK.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

#Region "ContextMenuStrip_Click"

    ''' <summary>
    ''' Add handler. Outside site mode it saves sixteen parameter rows, from _CurrentMantaghe
    ''' through _DirectFromAddressDownload, one at a time. In site mode it saves a single
    ''' ClsTbEncryptDecryptData record.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        ' The test is an inequality, so every _TypeData_Proccess value except _License_For_Site
        ' takes this parameter-table branch. Only that one value reaches the site branch further
        ' down.
        If _Type_Data_Proccess <> ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' Holds the most recent ShowDialog result. The Retry loop keeps overwriting it, so the
            ' checks after the loop see only the result of the dialog's last close.
            Dim _DlgResult As DialogResult
            ' A new dialog instance is created on each click, so nothing typed during an earlier
            ' click carries into this one. Within one click, the same instance is reused for every
            ' Retry.
            Dim FrmInsertLicenseKey As New FrmInsertLicenseKey
            ' _Intialize runs once, before the first ShowDialog. It is not called again when the
            ' loop below shows the dialog again.
            FrmInsertLicenseKey._Intialize()
            ' ShowDialog blocks this handler until the dialog closes, so none of the saving below
            ' runs while the user is still working in the dialog.
            _DlgResult = FrmInsertLicenseKey.ShowDialog()
            ' On Retry the same dialog instance is shown again. A form shown with ShowDialog is
            ' not disposed when it closes, so what the user entered stays in its controls. The
            ' loop ends only on a result other than Retry.
            Do While _DlgResult = Windows.Forms.DialogResult.Retry
                ' Nothing in this handler changes the dialog between shows, so the loop can end
                ' only when the dialog itself returns a result other than Retry.
                _DlgResult = FrmInsertLicenseKey.ShowDialog()
            Loop
            ' Only OK saves anything; any other result leaves the stored settings as they were.
            If _DlgResult = Windows.Forms.DialogResult.OK Then

                ' One variable serves all sixteen settings. Each block assigns it from _Fill_Info
                ' before reading _Id_TbPara, so no block acts on the id left behind by the block
                ' before it.
                Dim _ObjectInfoParameter As New ClsParameter.InfoTable
                ' _Fill_Info is called once per parameter key and returns that setting's record
                ' with its stored id, or -1 when none exists.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._CurrentMantaghe)
                ' An id of -1 means the setting has no stored row yet, so it is inserted; any
                ' other id is updated in place. In this add path, inserts pass _var_DataBase and
                ' _Path while updates pass None and an empty path.
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    ' Each save creates its own ClsParameterAccess, and no access object is
                    ' carried from one block to the next.
                    Dim _Object As New ClsParameterAccess
                    ' Insert reports failure as -1. The message is shown and the remaining
                    ' settings are still saved.
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        ' MsgBox is modal, so the next setting is saved only after the user
                        ' dismisses this message.
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    ' Update branch: the record already carries its stored id, and _Update
                    ' receives that id inside _ObjectInfoParameter.
                    Dim _Object As New ClsParameterAccess
                    ' _Update reports success as a Boolean, while _Insert's result above is
                    ' compared with -1. Not turns a False result into the failure message.
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                ' The rest of this branch repeats the same insert-or-update step for each setting
                ' in turn. Every save is a separate call, so a failure on one setting neither
                ' stops nor undoes the others, and a partial save can reach the list reload.
                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Second setting. From here on, the blocks differ only in the ClsGlobal.Parameter
                ' key passed to _Fill_Info, and the settings are written in the fixed order of the
                ' blocks.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._TypeDataBase)
                ' Worked case: if _Fill_Info returns _Id_TbPara 7 for this key, the Else branch
                ' calls _Update with None and "". If it returns -1, _Insert receives _var_DataBase
                ' and _Path instead.
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    ' Only a return of exactly -1 counts as failure here. Any other value, 0
                    ' included, passes the check without a message.
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Third setting, keyed on _MaxValue_For_Sodor_Form. It follows the same
                ' insert-or-update choice on the id that _Fill_Info returns.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._MaxValue_For_Sodor_Form)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _IS_Main is saved like the others. This handler neither reads back nor checks
                ' the value the dialog supplies for it before writing.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._IS_Main)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Worked partial save: this is the fifth setting. If its insert returns -1, the
                ' message appears, the eleven settings after it are still written, and the reload
                ' then runs with fifteen of the sixteen saved.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Date_Max)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' The dialog's values for _Date_Max and for this key are fetched and written in
                ' separate steps. This handler never compares the two values.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Date_Max_For_Edition)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Seventh setting, _EndDateLicense. It uses the same insert-or-update step, and
                ' its outcome does not affect the blocks that follow.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._EndDateLicense)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' The handler itself does not query the machine for this value or for
                ' _ComputerName below. It saves whatever _Fill_Info returns for each key.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Computer_IP)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._ComputerName)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _SoftVersion and _CaptionVersionSoftware are saved as two separate rows. A
                ' failure on one does not skip the other.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._SoftVersion)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._CaptionVersionSoftware)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Five address-related keys follow in this order: _AddressDownloadReportOne,
                ' _AddressDownloadReportTwo, _AddressDownloadSoftwareOne,
                ' _AddressDownloadSoftwareTwo and _DirectFromAddressDownload.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadReportOne)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadReportTwo)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadSoftwareOne)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadSoftwareTwo)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Sixteenth and last setting of the add path. Only the single reload comes after
                ' it.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._DirectFromAddressDownload)
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) = -1 Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If Not _Object._Update(_ObjectInfoParameter, ClsGlobal._TypeDataBase.None, "") Then
                        MsgBox("منطقه جاری", MsgBoxStyle.Critical, "")
                    End If
                End If

                ' The list is reloaded once after all sixteen settings, whether or not each save
                ' succeeded.
                _LoadData(False)
            ElseIf _DlgResult = Windows.Forms.DialogResult.Retry Then

            End If
        Else
            ' Declared inside the Else block, so this _DlgResult and the dialog variable below are
            ' separate locals from the same-named ones in the other branch.
            Dim _DlgResult As DialogResult
            ' Site mode uses a separate dialog that returns one ClsTbEncryptDecryptData record
            ' instead of a series of parameter rows.
            Dim FrmInsertLicenseKey As New FrmInsertLicenseKey_For_Site
            ' Mode and descrypt type are assigned before _Intialize and ShowDialog, so both are in
            ' place before any of the dialog's own code runs. Keep this order if these lines move.
            FrmInsertLicenseKey._Type_Data_Proccess = _Type_Data_Proccess
            ' _Default_Type_Descrypt is copied from this form at the moment of the click, so the
            ' dialog works with whatever value this form holds then.
            FrmInsertLicenseKey._Default_Type_Descrypt = _Default_Type_Descrypt
            FrmInsertLicenseKey._Intialize()
            ' The site dialog is shown modally, just like the non-site one, so its record can only
            ' be read after it closes.
            _DlgResult = FrmInsertLicenseKey.ShowDialog()
            ' Same rule as the non-site flow: Retry shows the same instance again until another
            ' result comes back.
            While _DlgResult = Windows.Forms.DialogResult.Retry
                ' Each Retry reopens the same site-dialog instance, and the loop leaves only when
                ' the dialog returns another result.
                _DlgResult = FrmInsertLicenseKey.ShowDialog()
            End While
            ' Only OK saves; the record is taken from the dialog after it has closed.
            If _DlgResult = Windows.Forms.DialogResult.OK Then
                Dim _Object As New ClsTbEncryptDecryptData.InfoTable
                ' The site dialog's _Fill_Info takes no key and returns the whole record at once.
                ' The _ID_TbEncryptDecrypt field in that record decides between insert and update.
                _Object = FrmInsertLicenseKey._Fill_Info()
                ' Same -1 convention as the parameter rows: -1 means the record has no stored id
                ' yet.
                If _Object._ID_TbEncryptDecrypt = -1 Then
                    Dim TbEncryptDecryptAccess As New ClsTbEncryptDecryptAccess
                    ' Insert's return becomes the record's id, and the check below treats -1 from
                    ' it as a failed insert.
                    _Object._ID_TbEncryptDecrypt = TbEncryptDecryptAccess.Insert(_Object, ClsGlobal._TypeDataBase.None, "")
                Else
                    Dim TbEncryptDecryptAccess As New ClsTbEncryptDecryptAccess
                    ' IIf gives the existing id when Update returns True and -1 when it returns
                    ' False. For example, a record with id 12 keeps 12 on success and becomes -1
                    ' on failure. IIf evaluates both arguments, and here both are plain values.
                    _Object._ID_TbEncryptDecrypt = IIf(TbEncryptDecryptAccess.Update(_Object, ClsGlobal._TypeDataBase.None, ""), _Object._ID_TbEncryptDecrypt, -1)
                End If
                ' An id of -1 here covers both a failed insert and a failed update. The list is
                ' reloaded only on success; otherwise the message is shown and nothing is
                ' reloaded.
                If _Object._ID_TbEncryptDecrypt <> -1 Then
                    ' The reload runs only after a successful insert or update, so the list shows
                    ' the record just written.
                    _LoadData(False)
                Else
                    ' One message covers both a failed insert and a failed update, because both
                    ' leave the id at -1.
                    MsgBox("عدم ثبت اطلاعات", MsgBoxStyle.Critical, "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edit handler. Outside site mode it saves 28 settings: the sixteen the add path saves plus
    ''' twelve more, giving 16 + 4 × 3 = 28. In site mode it updates the one encrypted record the
    ''' site dialog returns.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnEdit.Click
        ' Same mode test as the add handler, so both handlers split on exactly the same condition.
        If _Type_Data_Proccess <> ClsGlobal._TypeData_Proccess._License_For_Site Then
            Dim _DlgResult As DialogResult
            ' A new instance is created on every edit click, so nothing from an earlier edit is
            ' left in it.
            Dim FrmInsertLicenseKey As New FrmInsertLicenseKey
            ' Fill_FrmInsertLicenseKey takes the place of the _Intialize call used by the add
            ' path, and it also receives the current mode.
            Fill_FrmInsertLicenseKey(FrmInsertLicenseKey, _Type_Data_Proccess)
            ' Shown only after Fill_FrmInsertLicenseKey has run, so the first show already has
            ' whatever that routine puts into the dialog.
            _DlgResult = FrmInsertLicenseKey.ShowDialog()
            ' Same Retry rule as the add handler: the dialog is shown again until it returns
            ' something other than Retry.
            Do While _DlgResult = Windows.Forms.DialogResult.Retry
                _DlgResult = FrmInsertLicenseKey.ShowDialog()
            Loop
            ' Only OK saves; after the Retry loop no other result writes anything.
            If _DlgResult = Windows.Forms.DialogResult.OK Then
                Dim _ObjectInfoParameter As New ClsParameter.InfoTable
                ' As in the add path, _Fill_Info is asked once per key and returns that key's
                ' record, with -1 as the id when no row is stored.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._CurrentMantaghe)

                ' Even in the edit handler, a setting whose id comes back as -1 is inserted.
                ' Editing therefore also creates any setting that has no row yet, such as the
                ' twelve edit-only keys further down on their first save.
                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    ' Here Insert's return is tested as a Boolean and both branches are empty. No
                    ' outcome stops the later settings or is reported to the user, and the same
                    ' holds for every save in this edit path.
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    ' Unlike the add path, updates here pass _var_DataBase and _Path, the same
                    ' pair the inserts use.
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Second setting of the edit path. From here on, the blocks differ only in the key
                ' passed to _Fill_Info.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._TypeDataBase)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _MaxValue_For_Sodor_Form is written here with the same _var_DataBase and _Path
                ' pair used for both insert and update.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._MaxValue_For_Sodor_Form)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._IS_Main)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Each block takes its record fresh from the dialog, so the order of these blocks
                ' sets only the order of the writes, not the values written.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Date_Max)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Date_Max_For_Edition)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _EndDateLicense follows the two _Date_Max keys, matching the order of the add
                ' path. Up to _DirectFromAddressDownload, both handlers write the same keys in the
                ' same order.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._EndDateLicense)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Computer_IP)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._ComputerName)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _SoftVersion is saved as its own row and _CaptionVersionSoftware as the next, as
                ' in the add path.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._SoftVersion)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._CaptionVersionSoftware)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' First of the four download-address keys, then _DirectFromAddressDownload. These
                ' are the last of the settings both handlers share.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadReportOne)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadReportTwo)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadSoftwareOne)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._AddressDownloadSoftwareTwo)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Sixteenth setting. It ends the list that matches the add path; the blocks after
                ' it exist only here.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._DirectFromAddressDownload)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                ' The settings from here down are written only by the edit path; the add path
                ' never writes these twelve. They are the name, family and post of the two Form580
                ' entries, of Misarel and of Riasat.
                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' First edit-only setting, _Form580_NameOne. A first save of it takes the insert
                ' branch, since the add path never creates its row.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_NameOne)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' _Form580_FamilyOne is written on its own, after _Form580_NameOne, without any
                ' check that ties the two together.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_FamilyOne)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_PostOne)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Second Form580 group begins with _Form580_NameTwo. Its three keys follow the
                ' same name, family, post order as the first group.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_NameTwo)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_FamilyTwo)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._Form580_PostTwo)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' The _NameMisarel, _FamilyMisarel and _PostMisarel keys follow, each saved
                ' through the same insert-or-update step.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._NameMisarel)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._FamilyMisarel)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._PostMisarel)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' The last group is _NameRiasat, _FamilyRiasat and _PostRiasat, in that order.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._NameRiasat)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._FamilyRiasat)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                _ObjectInfoParameter = New ClsParameter.InfoTable
                ' Twenty-eighth and final setting; only the single reload follows it.
                _ObjectInfoParameter = FrmInsertLicenseKey._Fill_Info(ClsGlobal.Parameter._PostRiasat)

                If _ObjectInfoParameter._Id_TbPara = -1 Then
                    Dim _Object As New ClsParameterAccess
                    If _Object._Insert(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                Else
                    Dim _Object As New ClsParameterAccess
                    If _Object._Update(_ObjectInfoParameter, _var_DataBase, _Path) Then

                    Else

                    End If
                End If

                ' The list is reloaded once after all 28 saves, regardless of their results.
                _LoadData(False)
            ElseIf _DlgResult = Windows.Forms.DialogResult.Retry Then

            End If
        Else
            ' This assignment goes through the type name, not through the instance created two
            ' lines below. The add path sets the same member on its instance after creating it.
            FrmInsertLicenseKey_For_Site._Default_Type_Descrypt = _Default_Type_Descrypt
            ' Declared in this block, separate from the same-named local of the non-site branch.
            Dim _DlgResult As DialogResult
            ' The instance is created after the type-level assignment above, so that value is
            ' already set when this object is built.
            Dim FrmInsertLicenseKey As New FrmInsertLicenseKey_For_Site
            ' As in the non-site edit path, a fill routine takes the place of _Intialize. The mode
            ' is passed to it here rather than assigned on the instance.
            Fill_FrmInsertLicenseKey_For_Site(FrmInsertLicenseKey, _Type_Data_Proccess)
            ' The site dialog is shown modally, after the fill routine has run.
            _DlgResult = FrmInsertLicenseKey.ShowDialog()
            While _DlgResult = Windows.Forms.DialogResult.Retry
                ' Retry shows the same site-dialog instance again, just as in the add handler.
                _DlgResult = FrmInsertLicenseKey.ShowDialog()
            End While
            ' Only OK leads to the update; any other result leaves the record as it was.
            If _DlgResult = Windows.Forms.DialogResult.OK Then
                Dim _Object As New ClsTbEncryptDecryptData.InfoTable
                ' Whatever record the dialog returns is handed straight to Update below; its id is
                ' not checked against -1 first.
                _Object = FrmInsertLicenseKey._Fill_Info()
                ' One access object handles this handler's only save.
                Dim TbEncryptDecryptAccess As New ClsTbEncryptDecryptAccess
                ' The site edit path always updates and never inserts, even when the dialog hands
                ' back an id of -1. The list is reloaded only when the update reports success.
                If TbEncryptDecryptAccess.Update(_Object, ClsGlobal._TypeDataBase.None, "") Then
                    ' The list is reloaded only when Update returns True, so it shows the edited
                    ' record.
                    _LoadData(False)
                Else
                    ' Shown when Update returns False. The list is then not reloaded and still
                    ' shows what was loaded before.
                    MsgBox("عدم ویرایش اطلاعات انتخاب شده", MsgBoxStyle.Critical, "")
                End If
            ElseIf _DlgResult = Windows.Forms.DialogResult.Retry Then

            End If
        End If
    End Sub

#End Region

End Class
