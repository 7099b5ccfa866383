' Sets the option check boxes on one of the form's tab pages from stored parameter rows.
' _Fill_Control gets the rows in one of two ways. It either searches with the selection, the
' current region and, for one page, the current user, or it uses a ClsParameter table the caller
' supplies. GetName_Parameter turns each row's type number into a parameter name. The name's
' category picks a container on the page, the name plus the page suffix picks the check box inside
' it, and the row's value sets that box.
Imports System.Data.SqlServerCe
Imports CrystalDecisions.Shared
Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_TabPage's name must have an underscore-separated suffix, because every container and
    ''' check box name is built by appending its last part.
    ''' </summary>
    Public Sub _Fill_Control(ByRef _Var_TabPage As Janus.Windows.UI.Tab.UITab _
                             , ByVal _Var_Selection As ClsParameter._Selection, Optional ByVal _Var_ClsParameter As ClsParameter = Nothing)
        Dim _Var_MyDataView As New DataView

        ' With no table supplied, the rows are read fresh through ClsParameterAccess. A supplied
        ' table is used as is, so the caller decides which rows appear.
        If IsNothing(_Var_ClsParameter) = True Then
            'پر کردن از استراکچر
            Dim _Var_ClsParameter_Info As New ClsParameter.InfoTable
            _Var_ClsParameter_Info._Selection = _Var_Selection
            _Var_ClsParameter_Info._Id_TbMantaghe = _CurrentMantaghe
            ' Only the page named TbForm580_Current narrows the search to the current user. Every
            ' other page leaves _Id_TbUser unset.
            If _Var_TabPage.Name = "TbForm580_Current" Then
                _Var_ClsParameter_Info._Id_TbUser = _CurrentUser
            End If
            _Var_MyDataView.Table = New ClsParameterAccess()._Search(_Var_ClsParameter_Info, _TypeDataBase.None, "")
        Else
            'پر کردن از کلاس
            _Var_MyDataView.Table = _Var_ClsParameter
        End If
        ' Sorting by type puts rows of the same parameter together. If two rows share a type, the
        ' later one in the view sets the box last and wins.
        _Var_MyDataView.Sort = "Type_TbPara"
        For _Var_for_i = 0 To _Var_MyDataView.Count - 1
            ' A fresh box each pass keeps one row's match from carrying into the next. Only a box
            ' found on the page is assigned over it.
            Dim _Var_ChkBox As New CheckBox
            Dim _Var_Type As String
            _Var_Type = GetName_Parameter(CInt(_Var_MyDataView(_Var_for_i).Item("Type_TbPara")))
            If IsNothing(GetName_Parameter(CInt(_Var_MyDataView(_Var_for_i).Item("Type_TbPara")))) = False Then
                ' The category is the second underscore-separated part of the parameter name. The
                ' _TafavotTatbigh_J_1_B_Alef_T_12 options sit on the page with the long
                ' underscore-containing name, so they take that name. A name with no underscore
                ' throws here.
                Select Case If(_Var_Type.Contains("_TafavotTatbigh_J_1_B_Alef_T_12"), "TafavotTatbigh_J_1_B_Alef_T_12_1401", _Var_Type.Split("_")(1))
                    Case "Tadil"
                        ' Example: the name P_Tadil_X on page TbForm580_Current gives container
                        ' TbpTadil_Current and box CkbP_Tadil_X_Current. Controls(key) searches
                        ' direct children only. A missing container returns Nothing, and the
                        ' chained .Controls then throws. A missing box yields Nothing, and the row
                        ' is skipped. A control of another type fails the CType cast.
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpTadil_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "BandYe"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpBandYe_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "Shoghl"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpShoghl_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "TafavotTatbigh"
                        ' Container prefixes do not always repeat the category: TafavotTatbigh
                        ' uses TbpTatbigh_, and FogholadeRotbeBandi below uses TbpRotbeBandi_.
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpTatbigh_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "Vige"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpVige_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "Sayer"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpSayer_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "TafavotTatbigh_J_1_B_Alef_T_12_1401"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpTatbigh_J_1_B_Alef_T_12_1401_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "Tarmim"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpTarmim_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "FogholadeTakhassosi"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpFogholadeTakhassosi_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "FogholadeMashaghelKhadamati"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpFogholadeMashaghelKhadamati_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "FogholadeKhas"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpFogholadeKhas_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    Case "FogholadeRotbeBandi"
                        _Var_ChkBox = CType(_Var_TabPage.Controls("TbpRotbeBandi_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)).Controls("Ckb" & _Var_Type & "_" & _Var_TabPage.Name.Split("_")(_Var_TabPage.Name.Split("_").Length - 1)), CheckBox)
                    ' An unlisted category sets the box to Nothing, so the Checked assignment
                    ' below is skipped.
                    Case Else
                        _Var_ChkBox = Nothing
                End Select
            End If

            If IsNothing(_Var_ChkBox) = False Then
                ' A DBNull type or value unticks the box. Otherwise CType converts the value to
                ' Boolean and throws if it cannot. IIf reads all its arguments before choosing,
                ' but only the chosen result is converted.
                _Var_ChkBox.Checked = CType(IIf(IsDBNull(_Var_MyDataView(_Var_for_i).Item("Type_TbPara")) = True, False, IIf(IsDBNull(_Var_MyDataView(_Var_for_i).Item("Value_TbPara")) = True, False, _Var_MyDataView(_Var_for_i).Item("Value_TbPara"))), Boolean)
            End If
        Next

    End Sub

End Class
