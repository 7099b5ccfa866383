Imports Janus.Windows.EditControls

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The settings of the form: each control with the parameter it shows, found by the form's
    ''' naming (Ckb, Cmb, Txt or Num followed by the parameter's name, as _Fill_Control reads them)
    ''' plus the controls named otherwise. _Loaded_Values keeps what _Intialize showed, so BtnOk
    ''' stores only the settings the user changed and leaves the others as they are stored.
    ''' </summary>
    Private ReadOnly _Settings As New Dictionary(Of Control, Parameter)
    Private ReadOnly _Loaded_Values As New Dictionary(Of Control, String)

    Private Sub FrmAllOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lists are bound first: _Intialize fills the value list of a grid column.
        _loadData_MasolOkBedehiOKosor()
        _LoadData_BedehiKosor_Noskhe()
        _LoadData_Form580_Noskhe()
        _LoadData_MoafiatAzKosor_Noskhe()
        _LoadData_PadashPaianKhedmat_Noskhe()
        _LoadData_HazineSafar_Noskhe()
        _LoadData_Form_Five_One_Noskhe()
        _LoadData_FormAzKarOftadegi_Noskhe()
        _LoadData_FormAzKarOftadegi_TypeBimari()
        _LoadData_FormAzKarOftadegi_NazarShora()
        _LoadData_FormAzKarOftadegi_NazarMahalKhedmat()
        _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh()
        _LoadData_PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht()
        _LoadData_HazineSafar_CodePardakht()
        _LoadData_BedehiKosor_CodePardakht()
        _Intialize()

        For Each _Name As String In [Enum].GetNames(GetType(Parameter))
            For Each _Prefix As String In {"Ckb", "Cmb", "Txt", "Num"}
                Dim _Found() As Control = Controls.Find(_Prefix & _Name, True)
                If _Found.Length = 1 Then _Settings(_Found(0)) = [Enum].Parse(GetType(Parameter), _Name)
            Next
        Next
        _Settings(CkbConnectPrs) = Parameter._IsConnectPajohesh_baz
        _Settings(Ckb_Tadil_Calc_By_Software) = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Software
        _Settings(NumDarsadBadiAboHava) = Parameter._Darsad_Badi_Ab_O_Hava
        _Settings(NumDarsadBarjastegi) = Parameter._Darsad_FogholadeBarjestegi
        _Settings(NumDarsadShakhtiKar) = Parameter._Darsad_FogholadeSakhtiKar
        _Settings(NumDarsadMahromiatAzTashilat) = Parameter._Darsad_Mahromiat_Az_Tashilat
        _Settings(NumDarsadNavarMarzi) = Parameter._Darsad_Navar_Marzi
        _Settings(NumDarsadRosta) = Parameter._Darsad_Rosta
        _Settings(NumDarsadManateghMahrom) = Parameter._Darsad_JazbManteghMahrom
        For Each _Item In _Settings
            _Loaded_Values(_Item.Key) = _Get_Value(_Item.Key, _Item.Value)
        Next
    End Sub

    ''' <summary>
    ''' The value a setting is stored with, as _Intialize and FrmMain._load_ParameterSystem read
    ''' it back: a tick as True/False (the two display options as _Visible, automatic service years
    ''' as _Form580_AutomaticSanavat), a list by its selected value, a number or a text as shown.
    ''' </summary>
    Private Function _Get_Value(ByVal _Control As Control, ByVal _Parameter As Parameter) As String
        If TypeOf _Control Is UICheckBox Then
            Dim _Checked As Boolean = DirectCast(_Control, UICheckBox).Checked
            Select Case _Parameter
                Case Parameter._Form580_ShowHeaderPrs_IN_Form2, Parameter._Form580_Hoghogh
                    Return CStr(CInt(IIf(_Checked, _Visible.Show, _Visible.Hide)))
                Case Parameter._Form580_AutomaticSanavat
                    Return CStr(CInt(IIf(_Checked, _Form580_AutomaticSanavat._Enable, _Form580_AutomaticSanavat._Disable)))
            End Select
            Return _Checked.ToString
        ElseIf TypeOf _Control Is CheckBox Then
            Return DirectCast(_Control, CheckBox).Checked.ToString
        ElseIf TypeOf _Control Is UIComboBox Then
            Dim _Value As Object = DirectCast(_Control, UIComboBox).SelectedValue
            Return IIf(IsNothing(_Value) OrElse IsDBNull(_Value), String.Empty, CStr(_Value))
        ElseIf _Control.Name.StartsWith("Num") Then
            Return CStr(CObj(_Control).Value)
        End If
        Return _Control.Text
    End Function

    ''' <summary>
    ''' Stores the changed settings for the current region (the row of the current user or of
    ''' every user is updated, otherwise a row of the current user is added) after _validation,
    ''' reloads the program's settings and closes. A failed save keeps the form open.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Not _validation() Then Exit Sub
        Dim _Ok As Boolean = True
        For Each _Item In _Settings
            Dim _Value As String = _Get_Value(_Item.Key, _Item.Value)
            If _Value <> _Loaded_Values(_Item.Key) Then
                If _Save_Parameter(_Item.Value, _Value) Then
                    _Loaded_Values(_Item.Key) = _Value
                Else
                    _Ok = False
                End If
            End If
        Next
        FrmMain._load_ParameterSystem()
        If _Ok Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("ثبت اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا")
        End If
    End Sub

    Private Function _Save_Parameter(ByVal _Parameter As Parameter, ByVal _Value As String) As Boolean
        Dim _Info As New ClsParameter.InfoTable
        _Info._Type_TbPara = _Parameter
        _Info._Id_TbMantaghe = _CurrentMantaghe
        Dim _Dv As New DataView(New ClsParameterAccess()._Search(_Info, _TypeDataBase.None, ""))
        _Dv.RowFilter = "Id_TbUser is null or Id_TbUser=" & CLng(_CurrentUser)
        _Info._Value_TbPara = _Value
        _Info._Update_Value_TbPara = _Updated._Yes
        If _Dv.Count = 0 Then
            _Info._Id_TbUser = _CurrentUser
            Return New ClsParameterAccess()._Insert(_Info, _TypeDataBase.None, "") <> -1
        End If
        _Info._Id_TbPara = _Dv(0)("Id_TbPara")
        Return New ClsParameterAccess()._Update(_Info, _TypeDataBase.None, "")
    End Function

End Class
