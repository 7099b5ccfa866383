' Loads settings from the parameter rows returned by ClsParameterAccess into shared settings, plus
' three connection fields on ClsDataBase. _load_ParameterSystem runs two queries through _Search.
' The first is scoped to _CurrentMantaghe and _CurrentUser. The second uses the Darsad selection
' and sets no scope. For each row, Type_TbPara is matched against Parameter constants in a long
' ElseIf chain, and the matching setting receives Value_TbPara, or that setting's own fallback
' when the cell is DBNull. The second pass runs last, so its rows decide the final values of the
' seven _Darsad_ settings it handles.
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being Shared, the method has no form instance, so every setting it writes is a shared or
    ''' module-level member, and those members are its only output. Nothing is reset beforehand: a
    ''' setting whose row is absent keeps whatever it held before the call. No exception is caught
    ''' here, so a failure in a query or a conversion ends the method with the earlier rows applied
    ''' and the later rows untouched.
    ''' </summary>
    Public Shared Sub _load_ParameterSystem()
        ' The first query's scope comes from the current area and user values as they stand at
        ' call time, so those must be set before this runs. Calling again after they change
        ' reloads the settings for the new scope. Which rows the _ALL and Darsad selections return
        ' is decided inside ClsParameterAccess.
        Dim _Info As New ClsParameter.InfoTable With {._Selection = ClsParameter._Selection._ALL, _
                                  ._Id_TbMantaghe = _CurrentMantaghe, _
                                  ._Id_TbUser = _CurrentUser}

        ' _Search returns a ClsParameter whose Rows are read below through the column names
        ' Type_TbPara and Value_TbPara. The last two arguments are the same for both queries. An
        ' empty result leaves every setting as it was.
        Dim _dt As ClsParameter = (New ClsParameterAccess)._Search(_Info, _TypeDataBase.None, "")
        ' _i is declared once and serves as the index of both loops.
        Dim _i As Int32
        ' Rows are visited in the order the query returns them. Each row stops at its first
        ' matching branch, so it changes at most one setting. If two rows carry the same
        ' Type_TbPara, the later row's value is the one kept. A row whose type matches no branch
        ' is ignored.
        For _i = 0 To _dt.Rows.Count - 1
            ' Type_TbPara is compared as an object against each Parameter constant in turn. A row
            ' whose type sits near the end of the chain is therefore tested against every earlier
            ' constant first. Adding a setting means adding a branch here with its constant,
            ' target and null fallback.
            If _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Badi_Ab_O_Hava Then
                ' IIf is a function, not a short-circuit operator: the test, the fallback and the
                ' cell are all evaluated before it returns one of them as Object. That Object is
                ' then converted to the target's declared type on assignment. A DBNull cell gives
                ' 0, and a cell holding 12 gives 12.
                _Darsad_Badi_Ab_O_Hava = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_FogholadeBarjestegi Then
                _Darsad_FogholadeBarjestegi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_FogholadeSakhtiKar Then
                _Darsad_FogholadeSakhtiKar = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Mahromiat_Az_Tashilat Then
                _Darsad_Mahromiat_Az_Tashilat = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Navar_Marzi Then
                _Darsad_Navar_Marzi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Rosta Then
                _Darsad_Rosta = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_JazbManteghMahrom Then
                ' The constant _Darsad_JazbManteghMahrom feeds the field
                ' _Darsad_JazbManateghMahrom; the second pass below uses the same pairing.
                _Darsad_JazbManateghMahrom = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_AutomaticSanavat Then
                ' A null cell falls back to the _Disable member of the _Form580_AutomaticSanavat
                ' enumeration, not to 0 or False.
                _Form580_Sanavat_Automatic = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Form580_AutomaticSanavat._Disable, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form_Five_One_Show_Sn_Dt_Form Then
                ' The fallback here is _Visible.Hide, so a null cell yields that enumeration
                ' member rather than a Boolean.
                _Form_Five_One_Show_Sn_Dt_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Visible.Hide, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Show_Sn_Dt_Form Then
                ' Flag-style settings fall back to False on a null cell. A non-null cell is
                ' converted on assignment, so for a Boolean field a stored 1 or the text True
                ' becomes True, while text that cannot convert raises an exception and stops the
                ' load.
                _Form580_Show_Sn_Dt_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Show_Sn_Dt_Form Then
                _BedehiKosor_Show_Sn_Dt_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form_Five_One_Show_Sn_Dt_Form Then
                _Form_Five_One_Show_Sn_Dt_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Set_Type_Fi_For_Estesnaii Then
                ' The three _Set_Type_Fi_ settings fall back to 0 rather than False, so a null
                ' cell gives them a numeric zero.
                _BedehiKosor_Set_Type_Fi_For_Estesnaii = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Set_Type_Fi_For_Janbazan Then
                _BedehiKosor_Set_Type_Fi_For_Janbazan = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Set_Type_Fi_For_Razmandegan Then
                _BedehiKosor_Set_Type_Fi_For_Razmandegan = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Show_Sn_Dt_Form Then
                _BedehiKosor_Show_Sn_Dt_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Visible.Hide, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_ShowHeaderPrs_IN_Form2 Then
                ' Like _Form5802_Hoghogh below, this display setting falls back to _Visible.Hide,
                ' while most other _Show settings in the chain fall back to False.
                _Form580_ShowHeaderPrs_IN_Form2 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Visible.Hide, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Hoghogh Then
                ' The constant _Form580_Hoghogh feeds the field _Form5802_Hoghogh.
                _Form5802_Hoghogh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Visible.Hide, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Print_Pish Then
                _BedehiKosor_Print_Pish = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh Then
                _BedehiKosor_Calc_HedeaghalDaryafti_For_MinimumHoghogh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_By_KhGang Then
                _Form580_Vige_By_KhGang = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_Print_OK Then
                _BedehiKosor_Print_OK = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_TopSnDtDarbirKhane Then
                _BedehiKosor_TopSnDtDarbirKhane = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._PrintOKForm580 Then
                _PrintOKForm580 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._IsConnectPajohesh_baz Then
                ' The constant _IsConnectPajohesh_baz feeds the field _IsConnectPajohesh.
                ' _BedehiKosor_IsConnectPajohesh just below is a separate setting read from its
                ' own row.
                _IsConnectPajohesh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._BedehiKosor_IsConnectPajohesh Then
                _BedehiKosor_IsConnectPajohesh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._View_History Then
                _View_History = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form_580_Fit_Item_Info_By_Last_Hokm_In Then
                _Form_580_Fit_Item_Info_By_Last_Hokm_In = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._View_FormRegisterCalrorio_By_Ok Then
                _View_FormRegisterCalrorio_By_Ok = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._ServerName Then
                ' The three rows keyed by _ServerName, _UserName and _Password are copied into
                ' ClsDataBase fields rather than form settings, each becoming String.Empty when
                ' null. If a row is absent, that ClsDataBase field keeps its earlier content.
                ClsDataBase._DataSource_read = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._UserName Then
                ClsDataBase._User_Read = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Password Then
                ClsDataBase._Password_Read = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Calrorio_IsConnect Then
                ' _Calrorio_IsConnect is a flag with a False fallback. The four _Calrorio_ text
                ' settings after it fall back to String.Empty instead.
                _Calrorio_IsConnect = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Calrorio_UserName Then
                _Calrorio_UserName = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Calrorio_Password Then
                _Calrorio_Password = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Calrorio_NameRegisterInfo Then
                _Calrorio_NameRegisterInfo = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Calrorio_FamilyRegisterInfo Then
                _Calrorio_FamilyRegisterInfo = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), String.Empty, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_Sum_All_Item Then
                ' The constant _Form580_TafavotTatbigh_Sum_All_Item feeds the field
                ' _Tabigh_Sum_All_Item.
                _Tabigh_Sum_All_Item = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_All_By_Mutiply_1 Then
                _Form580_Shoghl_Calc_All_By_Mutiply_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige Then
                _Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 Then
                _Form580_Shoghl_Khadamat_Calc_By_Mutiply_1_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Score_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' The branch condition requires a non-null cell, so this row's cell is always
                ' converted with CInt. A null cell makes the row skip this branch, leaving the
                ' setting at its earlier value. CInt rounds halves to even, so 2.5 gives 2 and 3.5
                ' gives 4, and non-numeric text throws.
                _Form580_Shoghl_Score_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Average_Hoghogh_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' This branch is also entered only for a non-null cell. Unlike its neighbours, the
                ' cell is assigned without CInt, so the conversion to the field's type happens on
                ' assignment.
                _Form580_Average_Hoghogh_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_HadeaghlDaryafti_By_Last_Year Then
                _Form580_HadeaghlDaryafti_By_Last_Year = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' This setting and the two after it are entered only for non-null cells and are
                ' assigned without CInt. A stored 2 gives 2, and any other value is converted by
                ' the field's declared type.
                _Form580_Tadil_Or_BandAlef_Zarib_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_Tadil_Or_BandAlef_Zarib_Table_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Zarib_Round_Digit And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' As with the two settings above, a null _Round_Digit cell skips the branch and
                ' leaves the setting unchanged.
                _Form580_Tadil_Or_BandAlef_Zarib_Round_Digit = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Shoghl_1 Then
                _Form580_Vige_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 Then
                ' The 1400 and 1401 variants are separate rows feeding separate flags, so setting
                ' one has no effect on the other.
                _Form580_Tadil_Or_BandAlef_Calc_ForAfter1400_ByScore1400 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 Then
                _Form580_Tadil_Or_BandAlef_Calc_ForAfter1401_ByScore1401 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_Show Then
                _Form580_RotbeBandi_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_14000701 Then
                _Form580_RotbeBandi_14000701 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_From_14010101 Then
                _Form580_RotbeBandi_From_14010101 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000701 Then
                _Form580_RotbeBandi_14010101_View_Hokm_14000701 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_14010101_View_Hokm_14000631 Then
                _Form580_RotbeBandi_14010101_View_Hokm_14000631 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))


            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' The next six RoundType settings follow the same rule. A null cell skips the
                ' branch, and a non-null cell goes through CInt, so a stored 3 gives 3, while
                ' non-numeric text raises an exception that stops the load.
                _Form580_Shoghl_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_Vige_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_RotbeBandi_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shaghel_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_Shaghel_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholAdeModiriat_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_FogholAdeModiriat_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholAdeIsargari_RoundType And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_FogholAdeIsargari_RoundType = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 1, CInt(_dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Calc_All_By_Amozeshi And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                ' These two flags also require a non-null cell to enter their branch. Unlike most
                ' flags here, a null cell therefore leaves the earlier value in place rather than
                ' setting False.
                _Form580_Calc_All_By_Amozeshi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_230Edari_By_School And Not IsDBNull(_dt.Rows(_i)("Value_TbPara")) Then
                _Form580_Vige_Calc_230Edari_By_School = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tarmim Then
                ' _Form580_Tarmim holds the flag; its start value comes from the separate
                ' _Form580_Tarmim_From_Date row just below.
                _Form580_Tarmim = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tarmim_From_Date Then
                ' IsNumeric screens the cell first; it returns False for DBNull and for
                ' non-numeric text, and both go to the Else branch. Inside this branch both nested
                ' IIf tests are false, so the numeric cell itself is assigned; for example, a cell
                ' holding 1234 gives 1234.
                If IsNumeric(_dt.Rows(_i)("Value_TbPara")) Then
                    _Form580_Tarmim_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 14991230, IIf(Not IsNumeric(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara")))
                Else
                    ' Any null or non-numeric cell lands here, and the setting becomes 14991230.
                    _Form580_Tarmim_From_Date = 14991230
                End If

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Tarmim Then
                ' As with _Form580_Tarmim, this flag and its _From_Date are separate rows. Either
                ' may be present without the other, and an absent one leaves its setting
                ' unchanged.
                _Form580_Vige_Calc_By_Tarmim = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Tarmim_From_Date Then
                ' This uses the same IsNumeric screen as above. Inside it, only the IsDBNull test
                ' remains, which a numeric cell does not meet, so the cell is assigned directly. A
                ' null or non-numeric cell takes the Else branch and gets 14991230.
                If IsNumeric(_dt.Rows(_i)("Value_TbPara")) Then
                    _Form580_Vige_Calc_By_Tarmim_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara"))
                Else
                    _Form580_Vige_Calc_By_Tarmim_From_Date = 14991230
                End If

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeTakhassosi_Show Then
                ' FogholadeTakhassosi has only a _Show flag and a _From_Date row in this chain,
                ' with no _Calc flag.
                _Form580_FogholadeTakhassosi_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeTakhassosi_From_Date Then
                ' The _From_Date values for Takhassosi, Khas and MashaghelKhadamati share this
                ' pattern: a numeric cell is assigned as is, and anything else becomes 14991230
                ' through the Else branch.
                If IsNumeric(_dt.Rows(_i)("Value_TbPara")) Then
                    _Form580_FogholadeTakhassosi_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 19991230, IIf(Not IsNumeric(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara")))
                Else
                    _Form580_FogholadeTakhassosi_From_Date = 14991230
                End If

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeKhas_Show Then
                ' FogholadeKhas, like MashaghelKhadamati and HemayatGhazaei further down, has
                ' three rows here: a _Show flag, a _Calc flag and a _From_Date value.
                _Form580_FogholadeKhas_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeKhas_Calc Then
                _Form580_FogholadeKhas_Calc = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeKhas_From_Date Then
                If IsNumeric(_dt.Rows(_i)("Value_TbPara")) Then
                    _Form580_FogholadeKhas_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 19991230, IIf(Not IsNumeric(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara")))
                Else
                    _Form580_FogholadeKhas_From_Date = 14991230
                End If

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_Show Then
                _Form580_FogholadeMashaghelKhadamati_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_Calc Then
                _Form580_FogholadeMashaghelKhadamati_Calc = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeMashaghelKhadamati_From_Date Then
                If IsNumeric(_dt.Rows(_i)("Value_TbPara")) Then
                    _Form580_FogholadeMashaghelKhadamati_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 19991230, IIf(Not IsNumeric(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara")))
                Else
                    _Form580_FogholadeMashaghelKhadamati_From_Date = 14991230
                End If

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_Show Then
                _Form580_FogholadeHemayatGhazaei_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_Calc Then
                _Form580_FogholadeHemayatGhazaei_Calc = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeHemayatGhazaei_From_Date Then
                ' This date has no IsNumeric screen around it, so the nested IIf does all the
                ' work. A null cell and a non-numeric cell both give 19991230, and a numeric cell
                ' is assigned. IsNumeric returns False for DBNull rather than throwing, so
                ' evaluating every IIf argument up front causes no error.
                _Form580_FogholadeHemayatGhazaei_From_Date = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 19991230, IIf(Not IsNumeric(_dt.Rows(_i)("Value_TbPara")), 19991230, _dt.Rows(_i)("Value_TbPara")))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_RotbeBandi_Calc Then
                _Form580_RotbeBandi_Calc = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi Then
                _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi Then
                _Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 Then
                ' Like the Tadil_Or_BandAlef pair above, the TafavotBandYe98 settings tied to 1400
                ' and 1401 come from separate rows.
                _Form580_TafavotBandYe98_Calc_ForAfter1400_ByScore1400 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 Then
                _Form580_TafavotBandYe98_Calc_forAfter1401_ByScore1401 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Score98 Then
                _Form580_TafavotBandYe98_Calc_By_Score98 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm Then
                _Form580_TafavotBandYe98_Calc_By_Score_Defined_In_Hokm = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Only_For_Khadamat Then
                _Form580_TafavotBandYe98_Only_For_Khadamat = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_TafavotTatbigh Then
                _Form580_TafavotBandYe98_Calc_By_TafavotTatbigh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Max_Fi Then
                _Form580_TafavotBandYe98_Max_Fi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi Then
                _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_18_Darsad_By_LastZaribBazneshastegi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Aelemandi Then
                _Form580_TafavotBandYe98_Calc_Aelemandi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Olad Then
                _Form580_TafavotBandYe98_Calc_Olad = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_BadiAbohava Then
                _Form580_TafavotBandYe98_Calc_BadiAbohava = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_ToseaYafteh Then
                _Form580_TafavotBandYe98_Calc_ToseaYafteh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_Sayer Then
                _Form580_TafavotBandYe98_Calc_Sayer = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_MaxValue_Equal_LastYear Then
                _Form580_TafavotBandYe98_MaxValue_Equal_LastYear = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Calc = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_By_Last_Zarib = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ScoreAelemandiOlad_By_14010101 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_14010701_To_14020101_ByTarmim = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor Then
                _Form580_TafavotTatbigh_J_1_B_Alef_T_12_No_Subract_MashmolNoKosor = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 Then
                _Form580_Sum_Tadil_TafavotBandYe98_In_TafavotTatbigh_J_1_B_Alef_T_12 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeSakhtiKar_Defined Then
                ' The _Defined flags for SakhtiKar and Modiriat fall back to False. They are
                ' separate from the numeric _Darsad_FogholadeSakhtiKar setting filled earlier with
                ' a 0 fallback.
                _Form580_FogholadeSakhtiKar_Defined = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeModiriat_Defined Then
                _Form580_FogholadeModiriat_Defined = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._ViewDataHokm Then
                _ViewDataHokm = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Calc_Sanavat_InForm2_By_Bime_36 Then
                _Form580_Calc_Sanavat_InForm2_By_Bime_36 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotTatbigh_By_FirstHokm88 Then
                _Form580_TafavotTatbigh_By_FirstHokm88 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Default_Year Then
                ' Here the IIf is wrapped in CInt, so a null cell gives CInt(False), which is 0,
                ' and a cell holding 1402 gives 1402. Text that is not a number throws at this
                ' point.
                _Default_Year = CInt(IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara")))


            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Replace_Rotbe_GradeRotbe Then
                _Form580_Replace_Rotbe_GradeRotbe = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._View_Only_Fi_NotNull Then
                _View_Only_Fi_NotNull = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))


            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Only_Tadil13970102 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 Then
                _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim Then
                _Form580_Tadil_Or_BandAlef_Calc_Multiplied_by_SumScoreHokm_SubractZaribMabnaHokm97_And_1797_ByScoreTarmim = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 Then
                _Form580_TafavotBandYe98_Calc_By_LastHokm97_And_First_Hokm98 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_by_Only_13970102 Then
                _Form580_TafavotBandYe98_Calc_by_Only_13970102 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))


            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_AutomaticSanavat Then
                _Form580_Sanavat_Automatic = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), _Form580_AutomaticSanavat._Disable, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Shoghl_1 Then
                _Form580_Vige_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_Software Then
                ' The _Calc_By_Software flags for Vige, Tadil_Or_BandAlef, TafavotBandYe98 and
                ' Hokm_1400 are separate rows, each read independently with a False fallback.
                _Form580_Vige_Calc_By_Software = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_For_Education_By_Max_Score Then
                _Form580_Vige_For_Education_By_Max_Score = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_NoCalc_Show_Alert Then
                _Form580_Vige_NoCalc_Show_Alert = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_TafavotTatbigh Then
                _Form580_Vige_Calc_By_TafavotTatbigh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_FogholadeIsargari51_Delete Then
                _Form580_FogholadeIsargari51_Delete = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_By_LastZaribYear Then
                _Form580_Vige_Calc_By_LastZaribYear = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear Then
                _Form580_Tadil_Or_BandAlef_Calc_By_LastZaribYear = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh Then
                _Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Score97 Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Score97 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Score_Defined_In_Hokm = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._AddMonthLastDaysOnMonths Then
                _AddMonthLastDaysOnMonths = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 Then
                _Form580_Tadil_Or_BandAlef_Calc_By_FirstTadil97 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form Then
                _Form580_Tadil_Or_BandAlef_Calc_by_Item_Exist_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Software Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Software = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Plus_Score_0_5 Then
                _Form580_Tadil_Or_BandAlef_Plus_Score_0_5 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Max_Fi Then
                _Form580_Tadil_Or_BandAlef_Max_Fi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shaghel_Olaviate_By_Fi Then
                _Form580_Shaghel_Olaviate_By_Fi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Software Then
                _Form580_TafavotBandYe98_Calc_By_Software = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Show Then
                ' The display flag for the TafavotBandYe98 group falls back to False, not to
                ' _Visible.Hide.
                _Form580_TafavotBandYe98_Show = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Hokm_1400_Exist_In_Form Then
                _Form580_Hokm_1400_Exist_In_Form = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Software Then
                _Form580_Hokm_1400_Calc_By_Software = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Subract_5000 Then
                _Form580_Tadil_Or_BandAlef_Subract_5000 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option Then
                ' The four _Hokm_Mabna_Calc_by_Option settings, one each for Tadil_Or_BandAlef,
                ' TafavotBandYe98, Vige and Shoghl, each come from their own row with a False
                ' fallback.
                _Form580_Tadil_Or_BandAlef_Hokm_Mabna_Calc_by_Option = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option Then
                _Form580_TafavotBandYe98_Hokm_Mabna_Calc_by_Option = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Hokm_Mabna_Calc_by_Option Then
                _Form580_Vige_Hokm_Mabna_Calc_by_Option = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Shoghl_Hokm_Mabna_Calc_by_Option Then
                _Form580_Shoghl_Hokm_Mabna_Calc_by_Option = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 Then
                _Form580_Tadil_Or_BandAlef_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_TafavotBandYe98_Calc_By_Shoghl_1 Then
                _Form580_TafavotBandYe98_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Shoghl_1 Then
                ' Besides _Form580_Hokm_1400_Exist_In_Form, Hokm_1400 has three calculation flags
                ' in this chain: By_Software, By_Shoghl_1 and By_Sabet_Hoghogh.
                _Form580_Hokm_1400_Calc_By_Shoghl_1 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Hokm_1400_Calc_By_Sabet_Hoghogh Then
                _Form580_Hokm_1400_Calc_By_Sabet_Hoghogh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh Then
                _Form580_Tadil_Or_BandAlef_Calc_By_TafavotTatbigh = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear Then
                _Form580_Tadil_Or_BandAlef_MaxValue_Equal_LastYear = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Form580_Vige_Calc_1400_By_Zarib_1399 Then
                ' This is the last branch of the chain; a row that matches none of the constants
                ' leaves every setting as it was.
                _Form580_Vige_Calc_1400_By_Zarib_1399 = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), False, _dt.Rows(_i)("Value_TbPara"))

            End If
        Next


        ' A new InfoTable replaces the first one, and only its selection is set. The area and user
        ' values used by the first query are not carried over, because the initializer leaves
        ' those properties unset.
        _Info = New ClsParameter.InfoTable With {._Selection = ClsParameter._Selection.Darsad}
        ' This query runs after the full pass, so its rows overwrite the _Darsad_ settings already
        ' set above. For example, if the first pass set _Darsad_Rosta to 10 and this query returns
        ' a Rosta row holding 15, the method ends with 15. If this query has no such row, 10
        ' remains.
        _dt = (New ClsParameterAccess)._Search(_Info, _TypeDataBase.None, "")
        ' Only the seven _Darsad_ types are checked here. Any other row this query returns is
        ' ignored, so the settings from the first pass outside this group are not disturbed.
        For _i = 0 To _dt.Rows.Count - 1
            If _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Badi_Ab_O_Hava Then
                ' The null rule matches the first pass: a DBNull cell sets the value to 0. A null
                ' row here therefore replaces a non-zero value from the first pass with 0.
                _Darsad_Badi_Ab_O_Hava = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_FogholadeBarjestegi Then
                _Darsad_FogholadeBarjestegi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_FogholadeSakhtiKar Then
                _Darsad_FogholadeSakhtiKar = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Mahromiat_Az_Tashilat Then
                _Darsad_Mahromiat_Az_Tashilat = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Navar_Marzi Then
                _Darsad_Navar_Marzi = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_Rosta Then
                _Darsad_Rosta = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            ElseIf _dt.Rows(_i)("Type_TbPara") = Parameter._Darsad_JazbManteghMahrom Then
                ' As in the first pass, the constant _Darsad_JazbManteghMahrom writes the field
                ' _Darsad_JazbManateghMahrom.
                _Darsad_JazbManateghMahrom = IIf(IsDBNull(_dt.Rows(_i)("Value_TbPara")), 0, _dt.Rows(_i)("Value_TbPara"))
            End If
        Next
    End Sub
End Class
