''' <summary>
''' Describes the parameter table Tb20 under two sets of column names: readable names such as
''' Value_TbPara, and Col-numbered names such as Col107. The constructor builds the in-memory
''' DataTable using the readable names. _AddColumns turns a readable name into its Col name.
''' _GetSqlCommand writes comma-separated column lists for an insert header or for selects, either
''' plain, aliased back to readable names, or passed through _GetString_DecryptByPassPhrase.
''' InfoTable holds one record's values together with two _Update_ flags, and the enums list the
''' _Selection cases and the Type_TbPara codes drawn from Parameter.
''' </summary>
Public Class ClsParameter

    Inherits DataTable

    ''' <summary>
    ''' InfoTable keeps one parameter record in public fields. Their initializers set the numbers to
    ''' 0 and the text to String.Empty, so the constructor only has to set _Selection and the flags.
    ''' </summary>
    Public Class InfoTable
#Region "Constructor"
        ''' <summary>
        ''' _Selection.None is the first member of _Selection and so equals 0, the same value the
        ''' field would hold with no assignment at all.
        ''' </summary>
        Public Sub New()
            _Selection = _Selection.None
            _Update_Value_TbPara = _Updated._No
            _Update_Relation_TbPara = _Updated._No
        End Sub
#End Region

#Region "Var Private property of InfoTable"

        Public _Type_TbPara As Integer = 0
        Public _Value_TbPara As String = String.Empty
        Public _Id_TbPara As Long = 0
        Public _Id_TbMantaghe As Long = 0
        Public _Id_TbUser As Long = 0
        Public _Selection As ClsParameter._Selection
        Public _Relation_TbPara As String = String.Empty

        ''' <summary>
        ''' Only the value and relation fields carry update flags; the Id, type, region and user
        ''' fields have none.
        ''' </summary>
        Public _Update_Value_TbPara As _Updated
        Public _Update_Relation_TbPara As _Updated
#End Region

    End Class
#Region "TbPara"
    ''' <summary>
    ''' Tb20 serves both as the DataTable's TableName and as the qualifier placed before every
    ''' column in the select lists built below.
    ''' </summary>
    Public Const _TablesName As String = "Tb20"
    ''' <summary>
    ''' The readable names are the DataTable column names, the "as" aliases in select lists and the
    ''' keys that _AddColumns accepts.
    ''' </summary>
    Public Const _Type_TbPara As String = "Type_TbPara"
    Public Const _Value_TbPara As String = "Value_TbPara"
    Public Const _Id_TbPara As String = "Id_TbPara"
    Public Const _Id_TbMantaghe As String = "Id_TbMantaghe"
    Public Const _Id_TbUser As String = "Id_TbUser"
    Public Const _Relation_TbPara As String = "Relation_TbPara"

    ''' <summary>
    ''' The Col-numbered names appear in the insert header and the Source select lists, and
    ''' _AddColumns returns them.
    ''' </summary>
    Public Const _Col_Type_TbPara As String = "Col106"
    Public Const _Col_Value_TbPara As String = "Col107"
    Public Const _Col_Id_TbPara As String = "Col108"

    Public Const _Col_Id_TbMantaghe As String = "Col453"
    Public Const _Col_Id_TbUser As String = "Col1179"

    Public Const _Col_Relation_TbPara As String = "Col2211"


    ''' <summary>
    ''' The schema is built at construction, so a new instance already has the six columns before
    ''' any row is added.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Calling this a second time on the same instance throws DuplicateNameException, because
    ''' DataColumnCollection.Add rejects a column name that already exists. Id_TbPara is added
    ''' first, unlike in the insert header.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_Id_TbPara, GetType(Long))
        Me.Columns.Add(_Type_TbPara, GetType(Long))
        Me.Columns.Add(_Value_TbPara, GetType(String))
        Me.Columns.Add(_Id_TbMantaghe, GetType(Long))
        Me.Columns.Add(_Id_TbUser, GetType(Long))
        Me.Columns.Add(_Relation_TbPara, GetType(Long))
    End Sub

    ''' <summary>
    ''' Compares the given readable name with the six name constants and returns the matching Col
    ''' name; for example, "Value_TbPara" gives "Col107" and "Id_TbUser" gives "Col1179". Any other
    ''' string falls through to Return Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Id_TbMantaghe
                Return _Col_Id_TbMantaghe
            Case _Id_TbPara
                Return _Col_Id_TbPara
            Case _Type_TbPara
                Return _Col_Type_TbPara
            Case _Value_TbPara
                Return _Col_Value_TbPara
            Case _Id_TbUser
                Return _Col_Id_TbUser
            Case _Relation_TbPara
                Return _Col_Relation_TbPara
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns only a comma-separated column list with no SELECT or INSERT keyword and no trailing
    ''' comma. A selector with no Case below leaves _Sql empty, and String.Empty is returned.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The insert header leaves out Col108, the Id column. The values supplied with it must
            ' follow this order: region, type, value, user, relation.
            Case _Type_Value_Return._Insert_Header
                _Sql &= _Col_Id_TbMantaghe & ","
                _Sql &= _Col_Type_TbPara & ","
                _Sql &= _Col_Value_TbPara & ","
                _Sql &= _Col_Id_TbUser & ","
                _Sql &= _Col_Relation_TbPara

            ' Gives Tb20-qualified readable names such as "Tb20.Id_TbPara", so it fits only a
            ' source in which Tb20's columns are visible under those names.
            Case _Type_Value_Return._Select_Header
                _Sql &= _TablesName & "." & _Id_TbPara & ","
                _Sql &= _TablesName & "." & _Id_TbMantaghe & ","
                _Sql &= _TablesName & "." & _Type_TbPara & ","
                _Sql &= _TablesName & "." & _Value_TbPara & ","
                _Sql &= _TablesName & "." & _Id_TbUser & ","
                _Sql &= _TablesName & "." & _Relation_TbPara

            ' The Id is selected as it is and aliased, while the other five columns are each
            ' passed to _GetString_DecryptByPassPhrase with the same trailing arguments.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Sql &= _TablesName & "." & _Id_TbPara & " as " & _Id_TbPara & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Id_TbMantaghe, _Id_TbMantaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Type_TbPara, _Type_TbPara, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Value_TbPara, _Value_TbPara, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Id_TbUser, _Id_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Relation_TbPara, _Relation_TbPara, _TypeItem._Select_Hedear, False, "", False)

            ' No aliases are added, so the result columns keep their Col names and do not line up
            ' with the columns _BuildTable creates.
            Case _Type_Value_Return._Select_Source_Without_Caption
                _Sql &= _TablesName & "." & _Col_Id_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Id_TbMantaghe & ","
                _Sql &= _TablesName & "." & _Col_Type_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Value_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Id_TbUser & ","
                _Sql &= _TablesName & "." & _Col_Relation_TbPara




            ' Each Col name is aliased back to its readable name, for example "Tb20.Col107 as
            ' Value_TbPara", so the result columns match those built by _BuildTable.
            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql &= _TablesName & "." & _Col_Id_TbPara & " as " & _Id_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Id_TbMantaghe & " as " & _Id_TbMantaghe & ","
                _Sql &= _TablesName & "." & _Col_Type_TbPara & " as " & _Type_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Value_TbPara & " as " & _Value_TbPara & ","
                _Sql &= _TablesName & "." & _Col_Id_TbUser & " as " & _Id_TbUser & ","
                _Sql &= _TablesName & "." & _Col_Relation_TbPara & " as " & _Relation_TbPara

            ' Same wrapping as the Header case above, but built from the Col names, with the
            ' readable names passed as the aliases.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                _Sql &= _TablesName & "." & _Col_Id_TbPara & " as " & _Id_TbPara & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Id_TbMantaghe, _Id_TbMantaghe, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_TbPara, _Type_TbPara, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Value_TbPara, _Value_TbPara, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Id_TbUser, _Id_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Relation_TbPara, _Relation_TbPara, _TypeItem._Select_Hedear, False, "", False)

        End Select


        Return _Sql
    End Function

#End Region

#Region "Selection"
    ''' <summary>
    ''' Values run from None = 0 to Dabirkhane = 5, then jump to _Form580_Options = 8, leaving 6 and
    ''' 7 unassigned. Every member from 10 to 28 has an explicit value, one apart.
    ''' </summary>
    Public Enum _Selection
        None
        _ALL
        Form580_Post
        Darsad
        Software
        Dabirkhane
        _Form580_Options = 8
        _BedehiKosor_Options = 9
        All_Noskhe = 10

        _Form580_Options_Calculator = 11
        _Form580_CompareOption_CurrentUser_By_Admin = 12
        ParameterLicenseKey = 13
        Load_Soft_Version_All_Region = 14
        _Calrorio_Options = 15
        Check_For_License = 16

        _Calrorio_CodeSayerForRegister = 17

        _MoafiatAzKosor_Options = 18
        _PadashPaianKhedmatVaZakhireMorkhasi_Type_Savabegh = 19
        _PadashPaianKhedmatVaZakhireMorkhasi_CodePardakht = 20
        _PadashPaianKhedmatVaZakhireMorkhasi_Options = 21
        _HazineSafar_CodePardakht = 22
        _BedehiKosor_CodePardakht = 23
        _HazineSafar_Options = 24
        _BedehiKosor_CompareOption_CurrentUser_By_Admin = 25
        _Calrorio_CompareOption_CurrentUser_By_Admin = 26
        _FormAzKarOftadegiOptions = 27
        _Form_Five_One_Options = 28
    End Enum
    ''' <summary>
    ''' Type_TbPara of the licence rows; the values are those of ClsGlobal.Parameter.
    ''' </summary>
    Public Enum _Type
        ''' <summary>
        ''' Each member takes the value of the matching Parameter constant, so those constants must
        ''' be integral values known at compile time.
        ''' </summary>
        Region = Parameter._Mantaghe
        NameMisarel = Parameter._NameMisarel
        FamilyMisarel = Parameter._FamilyMisarel
        PostMisarel = Parameter._PostMisarel
        NameRiasat = Parameter._NameRiasat
        FamilyRiasat = Parameter._FamilyRiasat
        PostRiasat = Parameter._PostRiasat
        Form580_PostOne = Parameter._Form580_PostOne
        Form580_PostTwo = Parameter._Form580_PostTwo
        Form580_NameOne = Parameter._Form580_NameOne
        Form580_NameTwo = Parameter._Form580_NameTwo
        Form580_FamilyOne = Parameter._Form580_FamilyOne
        Form580_FamilyTwo = Parameter._Form580_FamilyTwo
        NameComputer = Parameter._ComputerName
        IP = Parameter._Computer_IP
        VersionSoftware = Parameter._SoftVersion
        EndDateLicense = Parameter._EndDateLicense
        MaxValue = Parameter._MaxValue_For_Sodor_Form
        Counter_Not_Identify_License = Parameter._Counter_Not_Identify_License
        TypeDataBase = Parameter._TypeDataBase
        Is_Main = Parameter._IS_Main
        Date_Max = Parameter._Date_Max
        Date_Max_For_Edition = Parameter._Date_Max_For_Edition
        AddressDownloadSoftwareOne = Parameter._AddressDownloadSoftwareOne
        CaptionVersionSoftware = Parameter._CaptionVersionSoftware
        AddressDownloadReportOne = Parameter._AddressDownloadReportOne
        AddressDownloadReportTwo = Parameter._AddressDownloadReportTwo
        AddressDownloadSoftwareTwo = Parameter._AddressDownloadSoftwareTwo
        DirectFromAddressDownload = Parameter._DirectFromAddressDownload
    End Enum
    ''' <summary>
    ''' Which part of the end-of-service print (_Print_SelectedPrs' _Selection_Two).
    ''' </summary>
    Public Enum Type_Khedmat
        ''' <summary>
        ''' The combined member 3 equals PadashPaianKhedmat Or ZakhireMorkhasi (1 Or 2), although
        ''' the enum carries no Flags attribute.
        ''' </summary>
        PadashPaianKhedmat = 1
        ZakhireMorkhasi = 2
        PadashPaianKhedmatVaZakhireMorkhasi = 3
    End Enum
    ''' <summary>
    ''' Type_TbPara of single settings read by their own key (ClsGlobal.Parameter values).
    ''' </summary>
    Public Enum Type_TbPara
        Tanzimat_Norm_Afzar_Masir_Poshe_Infolders = Parameter._Set_Location_Report_Prs
    End Enum
    ''' <summary>
    ''' _Options is the Tb20 type of the travel-cost pay codes (Parameter._HazineSafar_CodePardakht); the
    ''' _None codes mark travel-cost items that carry no pay code and are summed apart.
    ''' </summary>
    Public Enum _Type_Proccess_Mali_TbHazineSafarTransfer
        _Options = Parameter._HazineSafar_CodePardakht
        ''' <summary>
        ''' The pay-code markers are 0 and -1 through -4, below any positive code, and the four
        ''' Mostamad variants split In and Out across Cardex and Factor.
        ''' </summary>
        _NoneCodePardakht = 0
        _NoneCodePardakhtMostamadInCardex = -1
        _NoneCodePardakhtMostamadOutCardex = -2
        _NoneCodePardakhtMostamadInFactor = -3
        _NoneCodePardakhtMostamadOutFactor = -4
    End Enum


#End Region

End Class
