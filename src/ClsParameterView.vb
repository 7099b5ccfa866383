''' <summary>
''' A DataTable named ParameterView whose constructor lays down one column per parameter value and,
''' for most values, a paired column for that parameter's ID. The Public Const strings serve as both
''' the column names and the SQL aliases, so the select list from the shared _GetSqlCommand yields
''' result columns whose names match this table's columns. _GetSqlCommand builds only the list of
''' selected expressions, and its argument decides which groups of parameters are included. The
''' nested InfoTable is a plain holder with one field per value and per ID for a single row.
''' </summary>
Public Class ClsParameterView
    Inherits DataTable

    ''' <summary>
    ''' Builds the columns at once, so a new instance is ready for rows. _BuildTable must not run a
    ''' second time on the same instance, because adding a column name that already exists raises a
    ''' DuplicateNameException.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' _BuildTable assigns this as TableName. The constants below are used both as column names
    ''' here and as aliases in _GetSqlCommand, so changing one string changes both sides together.
    ''' </summary>
    Public Const _TablesName As String = "ParameterView"
    ''' <summary>
    ''' Key column of the table. _GetSqlCommand never selects it and InfoTable has no field for it,
    ''' so it stays DBNull unless a caller fills it.
    ''' </summary>
    Public Const _ID_TbParameterView As String = "ID_TbParameterView"

    Public Const _NameComputer As String = "NameComputer"
    Public Const _IP As String = "IP"
    Public Const _EndDateLicense As String = "EndDateLicense"
    Public Const _Region As String = "Region"
    Public Const _VersionSoftware As String = "VersionSoftware"
    Public Const _MaxValue As String = "MaxValue"
    Public Const _TypeDataBase As String = "TypeDataBase"
    Public Const _IS_Main As String = "IS_Main"
    Public Const _Date_Max As String = "Date_Max"
    Public Const _Date_Max_For_Edition As String = "Date_Max_For_Edition"
    Public Const _Counter_Not_Identify_License As String = "Counter_Not_Identify_License"
    ''' <summary>
    ''' Relation is the only value constant with no ID partner. _GetSqlCommand selects it for every
    ''' argument and falls back to 0 when the joined value is null.
    ''' </summary>
    Public Const _Relation As String = "Relation"
    Public Const _AddressDownloadReportOne As String = "AddressDownloadReportOne"
    Public Const _AddressDownloadSoftwareOne As String = "AddressDownloadSoftwareOne"
    Public Const _AddressDownloadReportTwo As String = "AddressDownloadReportTwo"
    Public Const _AddressDownloadSoftwareTwo As String = "AddressDownloadSoftwareTwo"
    Public Const _DirectFromAddressDownload As String = "DirectFromAddressDownload"
    Public Const _CaptionVersionSoftware As String = "CaptionVersionSoftware"


    ''' <summary>
    ''' These constants hold the bare names FamilyOne, NameOne and so on, which are the aliases
    ''' _GetSqlCommand emits. Their ID partners below keep the Form580 prefix inside the string.
    ''' </summary>
    Public Const _Form580_FamilyOne As String = "FamilyOne"
    Public Const _Form580_NameOne As String = "NameOne"
    Public Const _Form580_PostOne As String = "PostOne"

    Public Const _Form580_FamilyTwo As String = "FamilyTwo"
    Public Const _Form580_NameTwo As String = "NameTwo"
    Public Const _Form580_PostTwo As String = "PostTwo"

    Public Const _FamilyMisarel As String = "FamilyMisarel"
    Public Const _NameMisarel As String = "NameMisarel"
    Public Const _PostMisarel As String = "PostMisarel"

    Public Const _FamilyRiasat As String = "FamilyRiasat"
    Public Const _NameRiasat As String = "NameRiasat"
    Public Const _PostRiasat As String = "PostRiasat"


    ''' <summary>
    ''' Each ID_ constant pairs with the value constant that has the same suffix. _GetSqlCommand
    ''' fills these with that parameter's Id_TbPara, or with -1 when it is null.
    ''' </summary>
    Public Const _ID_NameComputer As String = "ID_NameComputer"
    Public Const _ID_IP As String = "ID_IP"
    Public Const _ID_EndDateLicense As String = "ID_EndDateLicense"
    Public Const _ID_Region As String = "ID_Region"
    Public Const _ID_VersionSoftware As String = "ID_VersionSoftware"
    Public Const _ID_MaxValue As String = "ID_MaxValue"
    Public Const _ID_TypeDataBase As String = "ID_TypeDataBase"
    Public Const _ID_IS_Main As String = "ID_IS_Main"
    Public Const _ID_Date_Max As String = "ID_Date_Max"
    Public Const _ID_Date_Max_For_Edition As String = "ID_Date_Max_For_Edition"
    Public Const _ID_Counter_Not_Identify_License As String = "ID_Counter_Not_Identify_License"
    Public Const _ID_AddressDownloadReportOne As String = "ID_AddressDownloadReportOne"
    Public Const _ID_AddressDownloadSoftwareOne As String = "ID_AddressDownloadSoftwareOne"
    Public Const _ID_AddressDownloadReportTwo As String = "ID_AddressDownloadReportTwo"
    Public Const _ID_AddressDownloadSoftwareTwo As String = "ID_AddressDownloadSoftwareTwo"
    Public Const _ID_DirectFromAddressDownload As String = "ID_DirectFromAddressDownload"
    Public Const _ID_CaptionVersionSoftware As String = "ID_CaptionVersionSoftware"

    Public Const _ID_Form580_FamilyOne As String = "ID_Form580_FamilyOne"
    Public Const _ID_Form580_NameOne As String = "ID_Form580_NameOne"
    Public Const _ID_Form580_PostOne As String = "ID_Form580_PostOne"

    Public Const _ID_Form580_FamilyTwo As String = "ID_Form580_FamilyTwo"
    Public Const _ID_Form580_NameTwo As String = "ID_Form580_NameTwo"
    Public Const _ID_Form580_PostTwo As String = "ID_Form580_PostTwo"


    Public Const _ID_FamilyMisarel As String = "ID_FamilyMisarel"
    Public Const _ID_NameMisarel As String = "ID_NameMisarel"
    Public Const _ID_PostMisarel As String = "ID_PostMisarel"

    Public Const _ID_FamilyRiasat As String = "ID_FamilyRiasat"
    Public Const _ID_NameRiasat As String = "ID_NameRiasat"
    Public Const _ID_PostRiasat As String = "ID_PostRiasat"

#Region "InfoTable"
    ''' <summary>
    ''' Every value field starts as String.Empty and every ID field as 0. A 0 here is therefore only
    ''' the initial value, unlike the -1 that _GetSqlCommand returns for a missing parameter.
    ''' </summary>
    Public Class InfoTable
        Public _NameComputer As String = String.Empty
        Public _IP As String = String.Empty
        Public _EndDateLicense As String = String.Empty
        Public _Region As String = String.Empty
        Public _VersionSoftware As String = String.Empty
        Public _MaxValue As String = String.Empty
        Public _TypeDataBase As String = String.Empty
        Public _IS_Main As String = String.Empty
        Public _Date_Max As String = String.Empty
        Public _Date_Max_For_Edition As String = String.Empty
        Public _Counter_Not_Identify_License As String = String.Empty
        Public _Relation As String = String.Empty
        Public _AddressDownloadReportOne As String = String.Empty
        Public _AddressDownloadSoftwareOne As String = String.Empty
        Public _AddressDownloadReportTwo As String = String.Empty
        Public _AddressDownloadSoftwareTwo As String = String.Empty
        Public _DirectFromAddressDownload As String = String.Empty
        Public _CaptionVersionSoftware As String = String.Empty

        Public _Form580_FamilyOne As String = String.Empty
        Public _Form580_NameOne As String = String.Empty
        Public _Form580_PostOne As String = String.Empty

        Public _Form580_FamilyTwo As String = String.Empty
        Public _Form580_NameTwo As String = String.Empty
        Public _Form580_PostTwo As String = String.Empty

        Public _FamilyMisarel As String = String.Empty
        Public _NameMisarel As String = String.Empty
        Public _PostMisarel As String = String.Empty

        Public _FamilyRiasat As String = String.Empty
        Public _NameRiasat As String = String.Empty
        Public _PostRiasat As String = String.Empty

        ''' <summary>
        ''' These IDs are Long, but _BuildTable adds the matching columns without a type, so they
        ''' are String columns. Copying between a row and this object therefore needs a conversion.
        ''' </summary>
        Public _ID_NameComputer As Long = 0
        Public _ID_IP As Long = 0
        Public _ID_EndDateLicense As Long = 0
        Public _ID_Region As Long = 0
        Public _ID_VersionSoftware As Long = 0
        Public _ID_MaxValue As Long = 0
        Public _ID_TypeDataBase As Long = 0
        Public _ID_IS_Main As Long = 0
        Public _ID_Date_Max As Long = 0
        Public _ID_Date_Max_For_Edition As Long = 0
        Public _ID_Counter_Not_Identify_License As Long = 0
        Public _ID_AddressDownloadReportOne As Long = 0
        Public _ID_AddressDownloadSoftwareOne As Long = 0
        Public _ID_AddressDownloadReportTwo As Long = 0
        Public _ID_AddressDownloadSoftwareTwo As Long = 0
        Public _ID_DirectFromAddressDownload As Long = 0
        Public _ID_CaptionVersionSoftware As Long = 0

        Public _ID_Form580_FamilyOne As Long = 0
        Public _ID_Form580_NameOne As Long = 0
        Public _ID_Form580_PostOne As Long = 0

        Public _ID_Form580_FamilyTwo As Long = 0
        Public _ID_Form580_NameTwo As Long = 0
        Public _ID_Form580_PostTwo As Long = 0

        Public _ID_FamilyMisarel As Long = 0
        Public _ID_NameMisarel As Long = 0
        Public _ID_PostMisarel As Long = 0

        Public _ID_FamilyRiasat As Long = 0
        Public _ID_NameRiasat As Long = 0
        Public _ID_PostRiasat As Long = 0

    End Class
#End Region


    ''' <summary>
    ''' Column names come only from the constants above, so a name that differs here no longer
    ''' matches the alias produced by _GetSqlCommand. The order is the key first, then the values,
    ''' then the IDs.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName

        Columns.Add(_ID_TbParameterView)

        Columns.Add(_NameComputer)
        Columns.Add(_IP)
        Columns.Add(_EndDateLicense)
        Columns.Add(_Region)
        Columns.Add(_VersionSoftware)
        Columns.Add(_MaxValue)
        Columns.Add(_TypeDataBase)
        Columns.Add(_IS_Main)
        Columns.Add(_Date_Max)
        Columns.Add(_Date_Max_For_Edition)
        Columns.Add(_Counter_Not_Identify_License)
        Columns.Add(_Relation)
        Columns.Add(_AddressDownloadReportOne)
        Columns.Add(_AddressDownloadSoftwareOne)
        Columns.Add(_AddressDownloadReportTwo)
        Columns.Add(_AddressDownloadSoftwareTwo)
        ' This is the only column given an explicit type. Every other Columns.Add(name) call
        ' creates a String column.
        Columns.Add(_DirectFromAddressDownload, GetType(Boolean))
        Columns.Add(_CaptionVersionSoftware)

        Columns.Add(_Form580_FamilyOne)
        Columns.Add(_Form580_NameOne)
        Columns.Add(_Form580_PostOne)

        Columns.Add(_Form580_FamilyTwo)
        Columns.Add(_Form580_NameTwo)
        Columns.Add(_Form580_PostTwo)

        Columns.Add(_FamilyMisarel)
        Columns.Add(_NameMisarel)
        Columns.Add(_PostMisarel)

        Columns.Add(_FamilyRiasat)
        Columns.Add(_NameRiasat)
        Columns.Add(_PostRiasat)



        ' The ID block repeats the value block in the same order, with Relation left out because
        ' it has no ID column.
        Columns.Add(_ID_NameComputer)
        Columns.Add(_ID_IP)
        Columns.Add(_ID_EndDateLicense)
        Columns.Add(_ID_Region)
        Columns.Add(_ID_VersionSoftware)
        Columns.Add(_ID_MaxValue)
        Columns.Add(_ID_TypeDataBase)
        Columns.Add(_ID_IS_Main)
        Columns.Add(_ID_Date_Max)
        Columns.Add(_ID_Date_Max_For_Edition)
        Columns.Add(_ID_Counter_Not_Identify_License)
        Columns.Add(_ID_AddressDownloadReportOne)
        Columns.Add(_ID_AddressDownloadSoftwareOne)
        Columns.Add(_ID_AddressDownloadReportTwo)
        Columns.Add(_ID_AddressDownloadSoftwareTwo)
        Columns.Add(_ID_DirectFromAddressDownload)
        Columns.Add(_ID_CaptionVersionSoftware)


        Columns.Add(_ID_Form580_FamilyOne)
        Columns.Add(_ID_Form580_NameOne)
        Columns.Add(_ID_Form580_PostOne)

        Columns.Add(_ID_Form580_FamilyTwo)
        Columns.Add(_ID_Form580_NameTwo)
        Columns.Add(_ID_Form580_PostTwo)

        Columns.Add(_ID_FamilyMisarel)
        Columns.Add(_ID_NameMisarel)
        Columns.Add(_ID_PostMisarel)

        Columns.Add(_ID_FamilyRiasat)
        Columns.Add(_ID_NameRiasat)
        Columns.Add(_ID_PostRiasat)

    End Sub

    ''' <summary>
    ''' Returns a comma-separated select list only, with no SELECT or FROM. The caller's query must
    ''' define every alias used here, from Tb_Temp_Region and Tb_Region to one alias per parameter,
    ''' or the statement fails. The four region items are always included. The first block is added
    ''' for _License, _License_Modiran and _None. The Form580, Misarel and Riasat block is added for
    ''' _Modiran, _License_Modiran and _None.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License) As String
        Dim Str As String = String.Empty

        ' This item is always first and has no leading comma. Every later item starts with a
        ' comma, so either block can be skipped without leaving a stray separator. Id_TbMantaghe
        ' is not one of the columns _BuildTable creates.
        Str = "Tb_Temp_Region.Id_TbMantaghe"
        Str &= ",Tb_Region.Value_TbPara as Region"
        ' coalesce turns a null region ID into -1, so a missing region gives ID_Region = -1 rather
        ' than DBNull. The Region value itself is not coalesced and can be null.
        Str &= ",coalesce(Tb_Region.Id_TbPara,-1) as ID_Region"
        ' Relation is selected as 0 when null, matching the fact that the Relation column has no
        ' ID partner.
        Str &= ",coalesce(Tb_Region.Relation_TbPara,0) as Relation"

        ' Example: with the default _License, only this block is added, so the list holds the four
        ' region items plus these items and nothing from the Form580 block. With _Modiran this
        ' block is skipped. An argument other than the four named values produces only the four
        ' region items.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License _
        Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran _
        Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then


            ' NameComputer and IP are not coalesced, so they arrive as DBNull when absent, while
            ' their IDs become -1.
            Str &= ",Tb_ComputerName.Value_TbPara as NameComputer"
            Str &= ",coalesce(Tb_ComputerName.Id_TbPara,-1) as ID_NameComputer"

            Str &= ",Tb_Computer_IP.Value_TbPara as IP"
            Str &= ",coalesce(Tb_Computer_IP.Id_TbPara,-1) as ID_IP"

            ' EndDateLicense, Date_Max and Date_Max_For_Edition all fall back to the same fixed
            ' string when the value is null. These three columns therefore never hold null.
            Str &= ",coalesce(Tb_EndDateLicense.Value_TbPara,'13000101') as EndDateLicense"
            Str &= ",coalesce(Tb_EndDateLicense.Id_TbPara,-1) as ID_EndDateLicense"


            ' The version value, the four download addresses and CaptionVersionSoftware are not
            ' coalesced and can be null. Only their IDs get the -1 fallback.
            Str &= ",Tb_SoftVersion.Value_TbPara as VersionSoftware"
            Str &= ",coalesce(Tb_SoftVersion.Id_TbPara,-1) as ID_VersionSoftware"

            Str &= ",Tb_AddressDownloadReportOne.Value_TbPara as AddressDownloadReportOne"
            Str &= ",coalesce(Tb_AddressDownloadReportOne.Id_TbPara,-1) as ID_AddressDownloadReportOne"

            Str &= ",Tb_AddressDownloadSoftwareOne.Value_TbPara as AddressDownloadSoftwareOne"
            Str &= ",coalesce(Tb_AddressDownloadSoftwareOne.Id_TbPara,-1) as ID_AddressDownloadSoftwareOne"

            Str &= ",Tb_AddressDownloadReportTwo.Value_TbPara as AddressDownloadReportTwo"
            Str &= ",coalesce(Tb_AddressDownloadReportTwo.Id_TbPara,-1) as ID_AddressDownloadReportTwo"

            Str &= ",Tb_AddressDownloadSoftwareTwo.Value_TbPara as AddressDownloadSoftwareTwo"
            Str &= ",coalesce(Tb_AddressDownloadSoftwareTwo.Id_TbPara,-1) as ID_AddressDownloadSoftwareTwo"


            ' The text 'False' fallback fits the Boolean type that _BuildTable gives the
            ' DirectFromAddressDownload column.
            Str &= ",coalesce(Tb_DirectFromAddressDownload.Value_TbPara,'False') as DirectFromAddressDownload"
            Str &= ",coalesce(Tb_DirectFromAddressDownload.Id_TbPara,-1) as ID_DirectFromAddressDownload"

            Str &= ",Tb_CaptionVersionSoftware.Value_TbPara as CaptionVersionSoftware"
            Str &= ",coalesce(Tb_CaptionVersionSoftware.Id_TbPara,-1) as ID_CaptionVersionSoftware"

            ' Fallbacks differ in form. MaxValue and IS_Main fall back to the number 0, while
            ' TypeDataBase and Counter_Not_Identify_License fall back to the text '0'. All four
            ' land in String columns of this table.
            Str &= ",coalesce(Tb_MaxValue.Value_TbPara,0) as MaxValue"
            Str &= ",coalesce(Tb_MaxValue.Id_TbPara,-1) as ID_MaxValue"

            Str &= ",coalesce(Tb_TypeDataBase.Value_TbPara,'0') as TypeDataBase"
            Str &= ",coalesce(Tb_TypeDataBase.Id_TbPara,-1) as ID_TypeDataBase"

            Str &= ",coalesce(Tb_IS_Main.Value_TbPara,0) as IS_Main"
            Str &= ",coalesce(Tb_IS_Main.Id_TbPara,-1) as ID_IS_Main"

            Str &= ",coalesce(Tb_Date_Max.Value_TbPara,'13000101') as Date_Max"
            Str &= ",coalesce(Tb_Date_Max.Id_TbPara,-1) as ID_Date_Max"

            Str &= ",coalesce(Tb_Date_Max_For_Edition.Value_TbPara,'13000101') as Date_Max_For_Edition"
            Str &= ",coalesce(Tb_Date_Max_For_Edition.Id_TbPara,-1) as ID_Date_Max_For_Edition"

            Str &= ",coalesce(Tb_Counter_Not_Identify_License.Value_TbPara,'0') as Counter_Not_Identify_License"
            Str &= ",coalesce(Tb_Counter_Not_Identify_License.Id_TbPara,-1) as ID_Counter_Not_Identify_License"
        End If

        ' This is a separate If, not an Else. _License_Modiran and _None meet both conditions and
        ' so receive both blocks.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran _
        Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran _
        Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then

            ' Every value in this block falls back to an empty string, so these columns hold text
            ' even when the parameter is missing. The IDs still use -1.
            Str &= ",coalesce(Tb_Form580_FamilyOne.Value_TbPara,'') as FamilyOne"
            Str &= ",coalesce(Tb_Form580_FamilyOne.Id_TbPara,-1) as ID_Form580_FamilyOne"

            Str &= ",coalesce(Tb_Form580_NameOne.Value_TbPara,'') as NameOne"
            Str &= ",coalesce(Tb_Form580_NameOne.Id_TbPara,-1) as ID_Form580_NameOne"

            Str &= ",coalesce(Tb_Form580_PostOne.Value_TbPara,'') as PostOne"
            Str &= ",coalesce(Tb_Form580_PostOne.Id_TbPara,-1) as ID_Form580_PostOne"


            Str &= ",coalesce(Tb_Form580_FamilyTwo.Value_TbPara,'') as FamilyTwo"
            Str &= ",coalesce(Tb_Form580_FamilyTwo.Id_TbPara,-1) as ID_Form580_FamilyTwo"

            Str &= ",coalesce(Tb_Form580_NameTwo.Value_TbPara,'') as NameTwo"
            Str &= ",coalesce(Tb_Form580_NameTwo.Id_TbPara,-1) as ID_Form580_NameTwo"

            Str &= ",coalesce(Tb_Form580_PostTwo.Value_TbPara,'') as PostTwo"
            Str &= ",coalesce(Tb_Form580_PostTwo.Id_TbPara,-1) as ID_Form580_PostTwo"


            Str &= ",coalesce(Tb_FamilyMisarel.Value_TbPara,'') as FamilyMisarel"
            Str &= ",coalesce(Tb_FamilyMisarel.Id_TbPara,-1) as ID_FamilyMisarel"

            Str &= ",coalesce(Tb_NameMisarel.Value_TbPara,'') as NameMisarel"
            Str &= ",coalesce(Tb_NameMisarel.Id_TbPara,-1) as ID_NameMisarel"

            Str &= ",coalesce(Tb_PostMisarel.Value_TbPara,'') as PostMisarel"
            Str &= ",coalesce(Tb_PostMisarel.Id_TbPara,-1) as ID_PostMisarel"


            Str &= ",coalesce(Tb_FamilyRiasat.Value_TbPara,'') as FamilyRiasat"
            Str &= ",coalesce(Tb_FamilyRiasat.Id_TbPara,-1) as ID_FamilyRiasat"

            Str &= ",coalesce(Tb_NameRiasat.Value_TbPara,'') as NameRiasat"
            Str &= ",coalesce(Tb_NameRiasat.Id_TbPara,-1) as ID_NameRiasat"

            Str &= ",coalesce(Tb_PostRiasat.Value_TbPara,'') as PostRiasat"
            Str &= ",coalesce(Tb_PostRiasat.Id_TbPara,-1) as ID_PostRiasat"

        End If

        ' The list never ends with a comma, so a caller can append the FROM clause directly.
        Return Str
    End Function

End Class
