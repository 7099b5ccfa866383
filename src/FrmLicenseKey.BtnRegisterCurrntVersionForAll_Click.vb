' Stamps every grid row with the running application's version number, the storage chosen by the
' form's _Type_Data_Proccess mode. In license mode each row's version parameter is written through
' ClsParameterAccess to the license database at _Path. In site-license mode the version is
' encrypted per row, decrypted back to confirm the round trip, and only then written through
' ClsTbEncryptDecryptAccess. Either way, the grid is reloaded afterwards.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars

Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form


    Private Sub BtnRegisterCurrntVersionForAll_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRegisterCurrntVersionForAll.Click
        ' Any mode other than these two writes nothing, but the grid is still reloaded at the end.
        If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then
            For i As Integer = 0 To grdinfo.RecordCount - 1
                Dim grRow As GridEXRow
                grRow = grdinfo.GetRow(i)
                Dim ObjParameterInfo As New ClsParameter.InfoTable
                ObjParameterInfo._Type_TbPara = ClsGlobal._Type_TbParameter._VersionSoftware
                Dim strValueTbParameter1 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(0)) * 1000000
                Dim strValueTbParameter2 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(1)) * 10000
                Dim strValueTbParameter3 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(2)) * 100
                Dim strValueTbParameter4 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(3))
                ObjParameterInfo._Value_TbPara = (strValueTbParameter1 + strValueTbParameter2 + strValueTbParameter3 + strValueTbParameter4)
                ObjParameterInfo._Update_Value_TbPara = ClsGlobal._Updated._Yes
                ' A DBNull or zero ID means the row has no stored version parameter yet, so one is
                ' inserted. Otherwise the existing record with that ID is updated.
                If IIf(IsDBNull(grRow.Cells("ID_VersionSoftware").Value), 0, grRow.Cells("ID_VersionSoftware").Value) <> 0 Then
                    ObjParameterInfo._Id_TbPara = grRow.Cells("ID_VersionSoftware").Value
                    Dim ObjParameterAccess As New ClsParameterAccess
                    If ObjParameterAccess._Update(ObjParameterInfo, ClsGlobal._TypeDataBase.License, _Path) = True Then

                    End If
                Else
                    Dim ObjParameterAccess As New ClsParameterAccess
                    ' The Insert and Update results are compared but not acted on, so a failed
                    ' write for one row does not stop the loop.
                    If ObjParameterAccess._Insert(ObjParameterInfo, ClsGlobal._TypeDataBase.License, _Path) <> -1 Then

                    End If
                End If
            Next
        ElseIf _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site Then
            ' Cont lets the user stop the loop after a failed encryption check. The rows that were
            ' already written stay stored.
            Dim Cont As Boolean = True
            Dim i As Integer = 0
            While i < grdinfo.RecordCount And Cont
                Dim grRow As GridEXRow
                grRow = grdinfo.GetRow(i)

                Dim ObjTbEncryptDecryptInfo As New ClsTbEncryptDecryptData.InfoTable

                Dim strValueTbParameter1 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(0)) * 1000000
                Dim strValueTbParameter2 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(1)) * 10000
                Dim strValueTbParameter3 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(2)) * 100
                Dim strValueTbParameter4 As Double = CDbl(My.Application.Info.Version.ToString.Split(CChar("."))(3))
                ObjTbEncryptDecryptInfo._Reference_VersionSoftware_TbEncryptDecrypt = (strValueTbParameter1 + strValueTbParameter2 + strValueTbParameter3 + strValueTbParameter4)
                ' The row's Id_TbMantaghe value, or 0 when it is DBNull, is passed as the per-row
                ' argument to both the encrypt and the decrypt calls.
                ObjTbEncryptDecryptInfo._Encrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(ObjTbEncryptDecryptInfo._Reference_VersionSoftware_TbEncryptDecrypt, IIf(IsDBNull(grRow.Cells("Id_TbMantaghe").Value), 0, grRow.Cells("Id_TbMantaghe").Value), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)

                ObjTbEncryptDecryptInfo._Decrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(ObjTbEncryptDecryptInfo._Encrypt_VersionSoftware_TbEncryptDecrypt, IIf(IsDBNull(grRow.Cells("Id_TbMantaghe").Value), 0, grRow.Cells("Id_TbMantaghe").Value), "", True, _Default_Type_Descrypt, ClsGlobal._Type_WebPage._BlogSky)
                ' The record is stored only when decrypting the encrypted value gives back the
                ' original packed version number.
                If ObjTbEncryptDecryptInfo._Reference_VersionSoftware_TbEncryptDecrypt = ObjTbEncryptDecryptInfo._Decrypt_VersionSoftware_TbEncryptDecrypt Then
                    ' As in license mode, a DBNull or zero ID inserts a new record and a nonzero
                    ' ID updates that record. These writes pass _TypeDataBase.None and an empty
                    ' path instead of the license database.
                    If IIf(IsDBNull(grRow.Cells("ID_TbEncryptDecrypt").Value), 0, grRow.Cells("ID_TbEncryptDecrypt").Value) <> 0 Then
                        ObjTbEncryptDecryptInfo._ID_TbEncryptDecrypt = grRow.Cells("ID_TbEncryptDecrypt").Value
                        Dim objTbEncryptDecryptAccess As New ClsTbEncryptDecryptAccess
                        If objTbEncryptDecryptAccess.Update(ObjTbEncryptDecryptInfo, ClsGlobal._TypeDataBase.None, "") = True Then

                        End If
                    Else
                        Dim objTbEncryptDecryptAccess As New ClsTbEncryptDecryptAccess
                        If objTbEncryptDecryptAccess.Insert(ObjTbEncryptDecryptInfo, ClsGlobal._TypeDataBase.None, "") <> -1 Then

                        End If
                    End If
                Else
                    ' On a round-trip mismatch the row is skipped and a Yes/No prompt appears.
                    ' Answering No ends the loop.
                    Cont = MsgBox("خطا در در کد گذاری ، آیا می خواهید ادامه دهید", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes
                End If

                i += 1
            End While
        End If

        ' Reloads the grid so new IDs from inserts show up on the rows.
        _LoadData(False)
    End Sub
End Class
