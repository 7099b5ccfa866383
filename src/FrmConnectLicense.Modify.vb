' Saves a parameter record, inserting it as a new row or updating the stored one depending on its
' id.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Net.Mail
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

#Region " Method "

    Public Shared Sub _Modify(ByVal _Var_infoClsParameter As ClsParameter.InfoTable, ByVal _var_TypeDataBase As ClsGlobal._TypeDataBase)

        ' An id of -1 marks a record that is not yet stored, so it is inserted; any other id
        ' updates the existing row.
        If _Var_infoClsParameter._Id_TbPara = -1 Then
            Dim _objClsParameterAccess As New ClsParameterAccess
            If _objClsParameterAccess._Insert(_Var_infoClsParameter, _var_TypeDataBase, "") <> -1 Then
            End If
        Else
            Dim _objClsParameterAccess As New ClsParameterAccess
            _objClsParameterAccess._Update(_Var_infoClsParameter, _var_TypeDataBase, "")
        End If


    End Sub


#End Region

End Class
