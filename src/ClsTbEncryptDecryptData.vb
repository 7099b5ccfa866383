''' <summary>
''' A DataTable whose column names are the logical setting names. The same names serve as the SQL
''' aliases in _GetSqlCommand, and _AddColumns maps each one to its physical column id in table
''' Tb115. Every setting is stored as a triple of Reference, Encrypt and Decrypt columns, and that
''' triple order repeats in every list in this class. A new setting therefore has to be added
''' everywhere: the logical constants, the physical ids, _BuildTable, _AddColumns, both branches of
''' _GetSqlCommand, and the InfoTable fields, update flags and constructor.
''' </summary>
Public Class ClsTbEncryptDecryptData
    Inherits DataTable
    '//Add Table
    Public Const _TablesName As String = "Tb115"
    '//____________Add Colomuns ========================================================================================
    Public Const _ID_TbEncryptDecrypt As String = "ID_TbEncryptDecrypt"
    ''' <summary>
    ''' These logical names are used verbatim as DataTable column names and as the aliases in the
    ''' SELECT lists. Renaming one changes the name callers see both in this table and in query
    ''' results. Each value equals its constant's name without the leading underscore.
    ''' </summary>
    Public Const _Reference_NameComputer_TbEncryptDecrypt As String = "Reference_NameComputer_TbEncryptDecrypt"
    ''' <summary>
    ''' Changing this value renames the DataTable column and the pass-phrase alias together, because
    ''' both read this constant. The plain branch of _GetSqlCommand writes the same text as a
    ''' literal, so that literal must be edited too, or the two query forms return different names.
    ''' </summary>
    Public Const _Encrypt_NameComputer_TbEncryptDecrypt As String = "Encrypt_NameComputer_TbEncryptDecrypt"
    Public Const _Decrypt_NameComputer_TbEncryptDecrypt As String = "Decrypt_NameComputer_TbEncryptDecrypt"
    ''' <summary>
    ''' Traced through the code: _AddColumns("Reference_IP_TbEncryptDecrypt") returns "Col2184", and
    ''' the plain branch writes "Tb115.Col2184 as Reference_IP_TbEncryptDecrypt,". The value
    ''' declared here is therefore both the lookup key and the name of the result column.
    ''' </summary>
    Public Const _Reference_IP_TbEncryptDecrypt As String = "Reference_IP_TbEncryptDecrypt"
    Public Const _Encrypt_IP_TbEncryptDecrypt As String = "Encrypt_IP_TbEncryptDecrypt"
    Public Const _Decrypt_IP_TbEncryptDecrypt As String = "Decrypt_IP_TbEncryptDecrypt"
    ''' <summary>
    ''' EndDateLicense is held only as text. The DataTable column, the SELECT aliases and the
    ''' InfoTable field all carry it as a string, and nothing in this class parses or checks it as a
    ''' date.
    ''' </summary>
    Public Const _Reference_EndDateLicense_TbEncryptDecrypt As String = "Reference_EndDateLicense_TbEncryptDecrypt"
    Public Const _Encrypt_EndDateLicense_TbEncryptDecrypt As String = "Encrypt_EndDateLicense_TbEncryptDecrypt"
    Public Const _Decrypt_EndDateLicense_TbEncryptDecrypt As String = "Decrypt_EndDateLicense_TbEncryptDecrypt"
    ''' <summary>
    ''' Reference_Region is the one logical name whose physical column, Col2190, is also selected
    ''' under the two literal aliases Region and Id_TbMantaghe. Renaming this constant changes only
    ''' the third of those names, because the other two are written as literals in _GetSqlCommand.
    ''' </summary>
    Public Const _Reference_Region_TbEncryptDecrypt As String = "Reference_Region_TbEncryptDecrypt"
    Public Const _Encrypt_Region_TbEncryptDecrypt As String = "Encrypt_Region_TbEncryptDecrypt"
    Public Const _Decrypt_Region_TbEncryptDecrypt As String = "Decrypt_Region_TbEncryptDecrypt"
    ''' <summary>
    ''' VersionSoftware and CaptionVersionSoftware are separate triples with separate physical ids,
    ''' 2193 to 2195 against 2310 to 2312. Nothing in this class copies or links a value from one to
    ''' the other.
    ''' </summary>
    Public Const _Reference_VersionSoftware_TbEncryptDecrypt As String = "Reference_VersionSoftware_TbEncryptDecrypt"
    Public Const _Encrypt_VersionSoftware_TbEncryptDecrypt As String = "Encrypt_VersionSoftware_TbEncryptDecrypt"
    Public Const _Decrypt_VersionSoftware_TbEncryptDecrypt As String = "Decrypt_VersionSoftware_TbEncryptDecrypt"
    ''' <summary>
    ''' The plain branch writes the MaxValue aliases with a capital As. The names it produces are
    ''' still these values, so the result columns match the DataTable columns built from these
    ''' constants.
    ''' </summary>
    Public Const _Reference_MaxValue_TbEncryptDecrypt As String = "Reference_MaxValue_TbEncryptDecrypt"
    Public Const _Encrypt_MaxValue_TbEncryptDecrypt As String = "Encrypt_MaxValue_TbEncryptDecrypt"
    Public Const _Decrypt_MaxValue_TbEncryptDecrypt As String = "Decrypt_MaxValue_TbEncryptDecrypt"
    ''' <summary>
    ''' TypeDataBase is setting 6 in declaration order. Its names map to Col2199, Col2200 and
    ''' Col2201, consecutive ids in Reference, Encrypt, Decrypt order.
    ''' </summary>
    Public Const _Reference_TypeDataBase_TbEncryptDecrypt As String = "Reference_TypeDataBase_TbEncryptDecrypt"
    Public Const _Encrypt_TypeDataBase_TbEncryptDecrypt As String = "Encrypt_TypeDataBase_TbEncryptDecrypt"
    Public Const _Decrypt_TypeDataBase_TbEncryptDecrypt As String = "Decrypt_TypeDataBase_TbEncryptDecrypt"
    ''' <summary>
    ''' IS_Main is stored as text like every other setting. Unlike DirectFromAddressDownload, none
    ''' of its three columns is requested with the Boolean type name in the pass-phrase branch.
    ''' </summary>
    Public Const _Reference_IS_Main_TbEncryptDecrypt As String = "Reference_IS_Main_TbEncryptDecrypt"
    Public Const _Encrypt_IS_Main_TbEncryptDecrypt As String = "Encrypt_IS_Main_TbEncryptDecrypt"
    Public Const _Decrypt_IS_Main_TbEncryptDecrypt As String = "Decrypt_IS_Main_TbEncryptDecrypt"
    Public Const _Reference_Date_Max_TbEncryptDecrypt As String = "Reference_Date_Max_TbEncryptDecrypt"
    Public Const _Encrypt_Date_Max_TbEncryptDecrypt As String = "Encrypt_Date_Max_TbEncryptDecrypt"
    Public Const _Decrypt_Date_Max_TbEncryptDecrypt As String = "Decrypt_Date_Max_TbEncryptDecrypt"
    ''' <summary>
    ''' Date_Max_For_Edition maps to Col2208 to Col2210, directly after the Date_Max Encrypt and
    ''' Decrypt ids 2206 and 2207.
    ''' </summary>
    Public Const _Reference_Date_Max_For_Edition_TbEncryptDecrypt As String = "Reference_Date_Max_For_Edition_TbEncryptDecrypt"
    Public Const _Encrypt_Date_Max_For_Edition_TbEncryptDecrypt As String = "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt"
    Public Const _Decrypt_Date_Max_For_Edition_TbEncryptDecrypt As String = "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt"
    ''' <summary>
    ''' Relation closes the first run of settings. Its ids are 2212 to 2214, and the next setting
    ''' declared, AddressDownloadReportOne, jumps to 2307.
    ''' </summary>
    Public Const _Reference_Relation_TbEncryptDecrypt As String = "Reference_Relation_TbEncryptDecrypt"
    Public Const _Encrypt_Relation_TbEncryptDecrypt As String = "Encrypt_Relation_TbEncryptDecrypt"
    Public Const _Decrypt_Relation_TbEncryptDecrypt As String = "Decrypt_Relation_TbEncryptDecrypt"
    ''' <summary>
    ''' The four AddressDownload triples are declared in the order ReportOne, SoftwareOne,
    ''' ReportTwo, SoftwareTwo. Their Reference ids rise in the same order (2307, 2313, 2423, 2426),
    ''' but CaptionVersionSoftware's 2310 to 2312 and a large step to 2423 fall in between.
    ''' </summary>
    Public Const _Reference_AddressDownloadReportOne_TbEncryptDecrypt As String = "Reference_AddressDownloadReportOne_TbEncryptDecrypt"
    Public Const _Encrypt_AddressDownloadReportOne_TbEncryptDecrypt As String = "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt"
    Public Const _Decrypt_AddressDownloadReportOne_TbEncryptDecrypt As String = "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt"
    ''' <summary>
    ''' SoftwareOne is setting 12. It occupies DataTable ordinals 37 to 39 and physical ids Col2313
    ''' to Col2315.
    ''' </summary>
    Public Const _Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt"
    Public Const _Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
    Public Const _Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
    ''' <summary>
    ''' ReportTwo and SoftwareTwo are numbered consecutively from 2423 to 2428, and
    ''' DirectFromAddressDownload continues straight on at 2429.
    ''' </summary>
    Public Const _Reference_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Reference_AddressDownloadReportTwo_TbEncryptDecrypt"
    Public Const _Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
    Public Const _Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
    ''' <summary>
    ''' SoftwareTwo is setting 14, at DataTable ordinals 43 to 45 with ids 2426 to 2428.
    ''' </summary>
    Public Const _Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
    Public Const _Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
    Public Const _Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
    ''' <summary>
    ''' DirectFromAddressDownload is the only setting that the pass-phrase branch treats
    ''' differently, passing True and "Boolean" for two of its three columns. In the DataTable and
    ''' in InfoTable it is still a plain string triple like the others.
    ''' </summary>
    Public Const _Reference_DirectFromAddressDownload_TbEncryptDecrypt As String = "Reference_DirectFromAddressDownload_TbEncryptDecrypt"
    Public Const _Encrypt_DirectFromAddressDownload_TbEncryptDecrypt As String = "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt"
    Public Const _Decrypt_DirectFromAddressDownload_TbEncryptDecrypt As String = "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt"
    ''' <summary>
    ''' CaptionVersionSoftware is declared after DirectFromAddressDownload. This declaration order,
    ''' not the id order, decides where it appears in the DataTable and in both SELECT lists.
    ''' </summary>
    Public Const _Reference_CaptionVersionSoftware_TbEncryptDecrypt As String = "Reference_CaptionVersionSoftware_TbEncryptDecrypt"
    Public Const _Encrypt_CaptionVersionSoftware_TbEncryptDecrypt As String = "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt"
    Public Const _Decrypt_CaptionVersionSoftware_TbEncryptDecrypt As String = "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt"
    ''' <summary>
    ''' The Form580 settings come in two sets of three, NameOne, FamilyOne and PostOne, then
    ''' NameTwo, FamilyTwo and PostTwo. The same Name, Family, Post grouping repeats for the Misarel
    ''' and Riasat names below.
    ''' </summary>
    Public Const _Reference_Form580_NameOne_TbEncryptDecrypt As String = "Reference_Form580_NameOne_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_NameOne_TbEncryptDecrypt As String = "Encrypt_Form580_NameOne_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_NameOne_TbEncryptDecrypt As String = "Decrypt_Form580_NameOne_TbEncryptDecrypt"
    ''' <summary>
    ''' FamilyOne maps to ids 2253 to 2255 and sits at DataTable ordinals 55 to 57.
    ''' </summary>
    Public Const _Reference_Form580_FamilyOne_TbEncryptDecrypt As String = "Reference_Form580_FamilyOne_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_FamilyOne_TbEncryptDecrypt As String = "Encrypt_Form580_FamilyOne_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_FamilyOne_TbEncryptDecrypt As String = "Decrypt_Form580_FamilyOne_TbEncryptDecrypt"
    Public Const _Reference_Form580_PostOne_TbEncryptDecrypt As String = "Reference_Form580_PostOne_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_PostOne_TbEncryptDecrypt As String = "Encrypt_Form580_PostOne_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_PostOne_TbEncryptDecrypt As String = "Decrypt_Form580_PostOne_TbEncryptDecrypt"
    ''' <summary>
    ''' The second Form580 set continues the id run of the first without a break: NameTwo starts at
    ''' Col2259, right after PostOne's Col2258.
    ''' </summary>
    Public Const _Reference_Form580_NameTwo_TbEncryptDecrypt As String = "Reference_Form580_NameTwo_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_NameTwo_TbEncryptDecrypt As String = "Encrypt_Form580_NameTwo_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_NameTwo_TbEncryptDecrypt As String = "Decrypt_Form580_NameTwo_TbEncryptDecrypt"
    ''' <summary>
    ''' FamilyTwo is setting 21, with ids 2262 to 2264 and DataTable ordinals 64 to 66.
    ''' </summary>
    Public Const _Reference_Form580_FamilyTwo_TbEncryptDecrypt As String = "Reference_Form580_FamilyTwo_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_FamilyTwo_TbEncryptDecrypt As String = "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_FamilyTwo_TbEncryptDecrypt As String = "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt"
    Public Const _Reference_Form580_PostTwo_TbEncryptDecrypt As String = "Reference_Form580_PostTwo_TbEncryptDecrypt"
    Public Const _Encrypt_Form580_PostTwo_TbEncryptDecrypt As String = "Encrypt_Form580_PostTwo_TbEncryptDecrypt"
    Public Const _Decrypt_Form580_PostTwo_TbEncryptDecrypt As String = "Decrypt_Form580_PostTwo_TbEncryptDecrypt"
    ''' <summary>
    ''' The Misarel names have no One or Two suffix, unlike the Form580 names. Code that builds
    ''' these names from a pattern has to produce exactly the values declared here, or _AddColumns
    ''' returns Nothing for them.
    ''' </summary>
    Public Const _Reference_NameMisarel_TbEncryptDecrypt As String = "Reference_NameMisarel_TbEncryptDecrypt"
    Public Const _Encrypt_NameMisarel_TbEncryptDecrypt As String = "Encrypt_NameMisarel_TbEncryptDecrypt"
    Public Const _Decrypt_NameMisarel_TbEncryptDecrypt As String = "Decrypt_NameMisarel_TbEncryptDecrypt"
    ''' <summary>
    ''' FamilyMisarel is setting 24, with ids 2271 to 2273 and DataTable ordinals 73 to 75.
    ''' </summary>
    Public Const _Reference_FamilyMisarel_TbEncryptDecrypt As String = "Reference_FamilyMisarel_TbEncryptDecrypt"
    Public Const _Encrypt_FamilyMisarel_TbEncryptDecrypt As String = "Encrypt_FamilyMisarel_TbEncryptDecrypt"
    Public Const _Decrypt_FamilyMisarel_TbEncryptDecrypt As String = "Decrypt_FamilyMisarel_TbEncryptDecrypt"
    Public Const _Reference_PostMisarel_TbEncryptDecrypt As String = "Reference_PostMisarel_TbEncryptDecrypt"
    Public Const _Encrypt_PostMisarel_TbEncryptDecrypt As String = "Encrypt_PostMisarel_TbEncryptDecrypt"
    Public Const _Decrypt_PostMisarel_TbEncryptDecrypt As String = "Decrypt_PostMisarel_TbEncryptDecrypt"
    ''' <summary>
    ''' Riasat is the last group, and PostRiasat the last triple. Its Decrypt name is the final
    ''' column in _BuildTable, the last Case before Case Else in _AddColumns, and the item without a
    ''' trailing comma in both SELECT lists.
    ''' </summary>
    Public Const _Reference_NameRiasat_TbEncryptDecrypt As String = "Reference_NameRiasat_TbEncryptDecrypt"
    Public Const _Encrypt_NameRiasat_TbEncryptDecrypt As String = "Encrypt_NameRiasat_TbEncryptDecrypt"
    Public Const _Decrypt_NameRiasat_TbEncryptDecrypt As String = "Decrypt_NameRiasat_TbEncryptDecrypt"
    ''' <summary>
    ''' FamilyRiasat is setting 27, with ids 2280 to 2282 and DataTable ordinals 82 to 84.
    ''' </summary>
    Public Const _Reference_FamilyRiasat_TbEncryptDecrypt As String = "Reference_FamilyRiasat_TbEncryptDecrypt"
    Public Const _Encrypt_FamilyRiasat_TbEncryptDecrypt As String = "Encrypt_FamilyRiasat_TbEncryptDecrypt"
    Public Const _Decrypt_FamilyRiasat_TbEncryptDecrypt As String = "Decrypt_FamilyRiasat_TbEncryptDecrypt"
    Public Const _Reference_PostRiasat_TbEncryptDecrypt As String = "Reference_PostRiasat_TbEncryptDecrypt"
    Public Const _Encrypt_PostRiasat_TbEncryptDecrypt As String = "Encrypt_PostRiasat_TbEncryptDecrypt"
    Public Const _Decrypt_PostRiasat_TbEncryptDecrypt As String = "Decrypt_PostRiasat_TbEncryptDecrypt"
    '//Add ID For Design the Tables ====================================================================================
    Public Const _Col_ID_TbEncryptDecrypt As String = "Col2176"
    ''' <summary>
    ''' Physical column ids in the database. They do not follow declaration order: the Form580 group
    ''' uses lower ids than the address groups declared before it, and CaptionVersionSoftware sits
    ''' between the first report and software address groups. Look each id up here rather than
    ''' working it out from a neighbour. Each id must be unique within this table, because
    ''' _GetSqlCommand selects it directly as Tb115 dot id.
    ''' </summary>
    Public Const _Col_Reference_NameComputer_TbEncryptDecrypt As String = "Col2181"
    ''' <summary>
    ''' The NameComputer ids run 2181, 2182, 2183 in Reference, Encrypt, Decrypt order. The same
    ''' step of one inside a triple holds for most triples in this list.
    ''' </summary>
    Public Const _Col_Encrypt_NameComputer_TbEncryptDecrypt As String = "Col2182"
    Public Const _Col_Decrypt_NameComputer_TbEncryptDecrypt As String = "Col2183"
    ''' <summary>
    ''' IP uses 2184 to 2186. In a traced lookup, _AddColumns with the Encrypt_IP name returns
    ''' Col2185, and the pass-phrase branch hands Tb115.Col2185 and that name to the helper.
    ''' </summary>
    Public Const _Col_Reference_IP_TbEncryptDecrypt As String = "Col2184"
    Public Const _Col_Encrypt_IP_TbEncryptDecrypt As String = "Col2185"
    Public Const _Col_Decrypt_IP_TbEncryptDecrypt As String = "Col2186"
    ''' <summary>
    ''' EndDateLicense uses 2187 to 2189. These values are database column names, not numbers, so
    ''' this class only compares and concatenates them as text and never does arithmetic on them.
    ''' </summary>
    Public Const _Col_Reference_EndDateLicense_TbEncryptDecrypt As String = "Col2187"
    Public Const _Col_Encrypt_EndDateLicense_TbEncryptDecrypt As String = "Col2188"
    Public Const _Col_Decrypt_EndDateLicense_TbEncryptDecrypt As String = "Col2189"
    ''' <summary>
    ''' Region uses 2190 to 2192. Only the Reference id, Col2190, gets extra aliases in the SELECT
    ''' lists, while Col2191 and Col2192 are each selected once per branch under their own logical
    ''' names.
    ''' </summary>
    Public Const _Col_Reference_Region_TbEncryptDecrypt As String = "Col2190"
    Public Const _Col_Encrypt_Region_TbEncryptDecrypt As String = "Col2191"
    Public Const _Col_Decrypt_Region_TbEncryptDecrypt As String = "Col2192"
    ''' <summary>
    ''' VersionSoftware occupies 2193 to 2195, directly after Region, which matches its declaration
    ''' position.
    ''' </summary>
    Public Const _Col_Reference_VersionSoftware_TbEncryptDecrypt As String = "Col2193"
    Public Const _Col_Encrypt_VersionSoftware_TbEncryptDecrypt As String = "Col2194"
    Public Const _Col_Decrypt_VersionSoftware_TbEncryptDecrypt As String = "Col2195"
    ''' <summary>
    ''' MaxValue uses 2196 to 2198. From NameComputer through TypeDataBase each triple starts three
    ''' above the one before: 2181, 2184, 2187, 2190, 2193, 2196, 2199.
    ''' </summary>
    Public Const _Col_Reference_MaxValue_TbEncryptDecrypt As String = "Col2196"
    Public Const _Col_Encrypt_MaxValue_TbEncryptDecrypt As String = "Col2197"
    Public Const _Col_Decrypt_MaxValue_TbEncryptDecrypt As String = "Col2198"
    ''' <summary>
    ''' TypeDataBase is setting 6. It occupies DataTable ordinals 19 to 21 and items 21 to 23,
    ''' counting from 0, in either SELECT list.
    ''' </summary>
    Public Const _Col_Reference_TypeDataBase_TbEncryptDecrypt As String = "Col2199"
    Public Const _Col_Encrypt_TypeDataBase_TbEncryptDecrypt As String = "Col2200"
    Public Const _Col_Decrypt_TypeDataBase_TbEncryptDecrypt As String = "Col2201"
    ''' <summary>
    ''' IS_Main takes 2202 to 2204, which is 2181 plus seven steps of three.
    ''' </summary>
    Public Const _Col_Reference_IS_Main_TbEncryptDecrypt As String = "Col2202"
    Public Const _Col_Encrypt_IS_Main_TbEncryptDecrypt As String = "Col2203"
    Public Const _Col_Decrypt_IS_Main_TbEncryptDecrypt As String = "Col2204"
    Public Const _Col_Reference_Date_Max_TbEncryptDecrypt As String = "Col22205"
    ''' <summary>
    ''' The Date_Max Encrypt and Decrypt ids are 2206 and 2207, and Date_Max_For_Edition follows at
    ''' 2208.
    ''' </summary>
    Public Const _Col_Encrypt_Date_Max_TbEncryptDecrypt As String = "Col2206"
    Public Const _Col_Decrypt_Date_Max_TbEncryptDecrypt As String = "Col2207"
    ''' <summary>
    ''' Date_Max_For_Edition is setting 9. It occupies DataTable ordinals 28 to 30, and its ids end
    ''' at 2210.
    ''' </summary>
    Public Const _Col_Reference_Date_Max_For_Edition_TbEncryptDecrypt As String = "Col2208"
    Public Const _Col_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt As String = "Col2209"
    Public Const _Col_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt As String = "Col2210"
    ''' <summary>
    ''' Relation starts at 2212. Each id is concatenated unquoted as Tb115.ColNNNN, so an id has to
    ''' stay a plain identifier that the SQL dialect accepts without brackets or quotes.
    ''' </summary>
    Public Const _Col_Reference_Relation_TbEncryptDecrypt As String = "Col2212"
    Public Const _Col_Encrypt_Relation_TbEncryptDecrypt As String = "Col2213"
    Public Const _Col_Decrypt_Relation_TbEncryptDecrypt As String = "Col2214"
    ''' <summary>
    ''' ReportOne uses 2307 to 2309, far above Relation's 2214, so the ids in this list do not form
    ''' one dense range.
    ''' </summary>
    Public Const _Col_Reference_AddressDownloadReportOne_TbEncryptDecrypt As String = "Col2307"
    Public Const _Col_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt As String = "Col2308"
    Public Const _Col_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt As String = "Col2309"
    ''' <summary>
    ''' SoftwareOne resumes at 2313, after the three CaptionVersionSoftware ids that sit between it
    ''' and ReportOne.
    ''' </summary>
    Public Const _Col_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Col2313"
    Public Const _Col_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Col2314"
    Public Const _Col_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String = "Col2315"
    ''' <summary>
    ''' ReportTwo starts at 2423, which is 108 above SoftwareOne's 2315. Together with SoftwareTwo
    ''' and DirectFromAddressDownload it forms an unbroken run from 2423 to 2431.
    ''' </summary>
    Public Const _Col_Reference_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Col2423"
    Public Const _Col_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Col2424"
    Public Const _Col_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String = "Col2425"
    Public Const _Col_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Col2426"
    Public Const _Col_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Col2427"
    Public Const _Col_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String = "Col2428"
    Public Const _Col_Reference_DirectFromAddressDownload_TbEncryptDecrypt As String = "Col2429"
    Public Const _Col_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt As String = "Col2430"
    ''' <summary>
    ''' Col2431, the Decrypt direct-download id, is one of the two columns that the pass-phrase
    ''' branch requests with the Boolean type name. The other is the Reference id, Col2429.
    ''' </summary>
    Public Const _Col_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt As String = "Col2431"
    ''' <summary>
    ''' CaptionVersionSoftware uses 2310 to 2312, between the ReportOne ids (2307 to 2309) and the
    ''' SoftwareOne ids (2313 to 2315), although it is declared after the Two address groups and the
    ''' direct-download flag.
    ''' </summary>
    Public Const _Col_Reference_CaptionVersionSoftware_TbEncryptDecrypt As String = "Col2310"
    Public Const _Col_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt As String = "Col2311"
    Public Const _Col_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt As String = "Col2312"
    ''' <summary>
    ''' Form580 NameOne starts at 2250, below every AddressDownload and CaptionVersionSoftware id,
    ''' although it is declared after them.
    ''' </summary>
    Public Const _Col_Reference_Form580_NameOne_TbEncryptDecrypt As String = "Col2250"
    Public Const _Col_Encrypt_Form580_NameOne_TbEncryptDecrypt As String = "Col2251"
    Public Const _Col_Decrypt_Form580_NameOne_TbEncryptDecrypt As String = "Col2252"
    Public Const _Col_Reference_Form580_FamilyOne_TbEncryptDecrypt As String = "Col2253"
    Public Const _Col_Encrypt_Form580_FamilyOne_TbEncryptDecrypt As String = "Col2254"
    Public Const _Col_Decrypt_Form580_FamilyOne_TbEncryptDecrypt As String = "Col2255"
    Public Const _Col_Reference_Form580_PostOne_TbEncryptDecrypt As String = "Col2256"
    Public Const _Col_Encrypt_Form580_PostOne_TbEncryptDecrypt As String = "Col2257"
    Public Const _Col_Decrypt_Form580_PostOne_TbEncryptDecrypt As String = "Col2258"
    ''' <summary>
    ''' Each Form580 triple starts three above the previous one: 2250, 2253, 2256, 2259, 2262, 2265.
    ''' NameTwo's Encrypt id is therefore 2260.
    ''' </summary>
    Public Const _Col_Reference_Form580_NameTwo_TbEncryptDecrypt As String = "Col2259"
    Public Const _Col_Encrypt_Form580_NameTwo_TbEncryptDecrypt As String = "Col2260"
    Public Const _Col_Decrypt_Form580_NameTwo_TbEncryptDecrypt As String = "Col2261"
    Public Const _Col_Reference_Form580_FamilyTwo_TbEncryptDecrypt As String = "Col2262"
    Public Const _Col_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt As String = "Col2263"
    Public Const _Col_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt As String = "Col2264"
    Public Const _Col_Reference_Form580_PostTwo_TbEncryptDecrypt As String = "Col2265"
    Public Const _Col_Encrypt_Form580_PostTwo_TbEncryptDecrypt As String = "Col2266"
    Public Const _Col_Decrypt_Form580_PostTwo_TbEncryptDecrypt As String = "Col2267"
    ''' <summary>
    ''' The Misarel ids continue the Form580 run without a break, starting at 2268 right after
    ''' PostTwo's 2267.
    ''' </summary>
    Public Const _Col_Reference_NameMisarel_TbEncryptDecrypt As String = "Col2268"
    Public Const _Col_Encrypt_NameMisarel_TbEncryptDecrypt As String = "Col2269"
    Public Const _Col_Decrypt_NameMisarel_TbEncryptDecrypt As String = "Col2270"
    Public Const _Col_Reference_FamilyMisarel_TbEncryptDecrypt As String = "Col2271"
    Public Const _Col_Encrypt_FamilyMisarel_TbEncryptDecrypt As String = "Col2272"
    Public Const _Col_Decrypt_FamilyMisarel_TbEncryptDecrypt As String = "Col2273"
    Public Const _Col_Reference_PostMisarel_TbEncryptDecrypt As String = "Col2274"
    Public Const _Col_Encrypt_PostMisarel_TbEncryptDecrypt As String = "Col2275"
    Public Const _Col_Decrypt_PostMisarel_TbEncryptDecrypt As String = "Col2276"
    ''' <summary>
    ''' Riasat continues at 2277. From 2250 up to 2285, every id belongs to one of the twelve
    ''' Form580, Misarel and Riasat triples, 36 ids in all.
    ''' </summary>
    Public Const _Col_Reference_NameRiasat_TbEncryptDecrypt As String = "Col2277"
    Public Const _Col_Encrypt_NameRiasat_TbEncryptDecrypt As String = "Col2278"
    Public Const _Col_Decrypt_NameRiasat_TbEncryptDecrypt As String = "Col2279"
    Public Const _Col_Reference_FamilyRiasat_TbEncryptDecrypt As String = "Col2280"
    Public Const _Col_Encrypt_FamilyRiasat_TbEncryptDecrypt As String = "Col2281"
    Public Const _Col_Decrypt_FamilyRiasat_TbEncryptDecrypt As String = "Col2282"
    ''' <summary>
    ''' PostRiasat ends the run at 2285. A new setting needs ids that no entry here already uses,
    ''' because two logical names sharing one id would read the same physical column under two
    ''' aliases.
    ''' </summary>
    Public Const _Col_Reference_PostRiasat_TbEncryptDecrypt As String = "Col2283"
    Public Const _Col_Encrypt_PostRiasat_TbEncryptDecrypt As String = "Col2284"
    Public Const _Col_Decrypt_PostRiasat_TbEncryptDecrypt As String = "Col2285"

    ''' <summary>
    ''' The columns are built here, so every instance starts with the full schema and no rows.
    ''' </summary>
    Sub New()
        ' Any column a caller adds later comes after the 88 created here: one for the ID and three
        ' for each of the 29 settings.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Sets the table name to the physical table name and adds one column per logical name.
    ''' Columns.Add with only a name creates a column of the default String type, so the ID column
    ''' is a string here even though InfoTable holds the ID as Int64. Convert the value when moving
    ''' it between the two. This method has default public access. Calling it a second time on the
    ''' same instance adds every name again, and Columns.Add throws DuplicateNameException. The same
    ''' exception is raised during construction if two logical constants ever share a value.
    ''' </summary>
    Sub _BuildTable()
        ' The table takes the physical name Tb115. A DataSet refuses two tables with the same name
        ' and namespace (DuplicateNameException), so two instances of this class cannot both be
        ' added to one DataSet unless one is renamed.
        Me.TableName = _TablesName
        '//Build Table 
        Me.Columns.Add(_ID_TbEncryptDecrypt)
        ' The column order follows the constant declarations, Reference then Encrypt then Decrypt
        ' for each setting. This differs from the SELECT order in _GetSqlCommand, which puts the
        ' Region and Id_TbMantaghe aliases right after the ID, so query results have to be matched
        ' to these columns by name, not by position.
        Me.Columns.Add(_Reference_NameComputer_TbEncryptDecrypt)
        ' The first setting column is ordinal 1 and this Encrypt column is ordinal 2. For setting
        ' k, counting from 0, the Reference column is ordinal 1 + 3k.
        Me.Columns.Add(_Encrypt_NameComputer_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_NameComputer_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_IP_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_IP_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_IP_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_EndDateLicense_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_EndDateLicense_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_EndDateLicense_TbEncryptDecrypt)
        ' Region is setting 3, so its Reference column is ordinal 10 here. In either SELECT list
        ' the same value is item 12, counting from 0, two places later because of the extra Region
        ' and Id_TbMantaghe items.
        Me.Columns.Add(_Reference_Region_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Region_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Region_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_VersionSoftware_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_VersionSoftware_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_VersionSoftware_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_MaxValue_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_MaxValue_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_MaxValue_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_TypeDataBase_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_TypeDataBase_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_TypeDataBase_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_IS_Main_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_IS_Main_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_IS_Main_TbEncryptDecrypt)
        ' The Date_Max triple is setting 8 and occupies ordinals 25 to 27.
        Me.Columns.Add(_Reference_Date_Max_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Date_Max_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Date_Max_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_Date_Max_For_Edition_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
        ' Relation is setting 10, at ordinals 31 to 33 here and items 33 to 35 in the SELECT
        ' lists.
        Me.Columns.Add(_Reference_Relation_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Relation_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Relation_TbEncryptDecrypt)
        ' ReportOne is setting 11, at ordinals 34 to 36. It is the first triple whose physical ids
        ' fall outside 2181 to 2214.
        Me.Columns.Add(_Reference_AddressDownloadReportOne_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
        ' DirectFromAddressDownload is setting 15, at ordinals 46 to 48. Its columns are strings
        ' here, although the pass-phrase branch asks for a Boolean form of two of them.
        Me.Columns.Add(_Reference_DirectFromAddressDownload_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
        ' CaptionVersionSoftware, setting 16, takes ordinals 49 to 51 because columns are added in
        ' declaration order, even though its physical ids fall between ReportOne and SoftwareOne.
        Me.Columns.Add(_Reference_CaptionVersionSoftware_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
        ' From here the Form580, Misarel and Riasat columns start at ordinal 52 and run in a fixed
        ' Name, Family, Post pattern to the end of the table.
        Me.Columns.Add(_Reference_Form580_NameOne_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_NameOne_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_NameOne_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_Form580_FamilyOne_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_Form580_PostOne_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_PostOne_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_PostOne_TbEncryptDecrypt)
        ' NameTwo is setting 20, at ordinals 61 to 63.
        Me.Columns.Add(_Reference_Form580_NameTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_NameTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_NameTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_Form580_FamilyTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_Form580_PostTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_Form580_PostTwo_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_Form580_PostTwo_TbEncryptDecrypt)
        ' NameMisarel is setting 23, at ordinals 70 to 72.
        Me.Columns.Add(_Reference_NameMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_NameMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_NameMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_FamilyMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_FamilyMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_FamilyMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_PostMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_PostMisarel_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_PostMisarel_TbEncryptDecrypt)
        ' NameRiasat is setting 26, at ordinals 79 to 81.
        Me.Columns.Add(_Reference_NameRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_NameRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_NameRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_FamilyRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_FamilyRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Decrypt_FamilyRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Reference_PostRiasat_TbEncryptDecrypt)
        Me.Columns.Add(_Encrypt_PostRiasat_TbEncryptDecrypt)
        ' This is the last column added, ordinal 87, so Columns.Count is 88 once construction
        ' finishes.
        Me.Columns.Add(_Decrypt_PostRiasat_TbEncryptDecrypt)
    End Sub
    '//This Function For Design the Database ============================================================================
    Shared Function _AddColumns(ByVal _str As String) As String
        ' Maps a logical column name to its physical id for building the database design. The
        ' input must match one of the logical constants exactly. Any other value, including an
        ' empty string or Nothing, reaches Case Else. Only the first matching Case runs.
        Select Case _str
            ' The ID matches on the first comparison, while Decrypt_PostRiasat is the 88th Case
            ' and needs 88 comparisons. Under Option Compare Binary, the Visual Basic default,
            ' matching is case-sensitive, so a lowercase spelling of a valid name finds no Case.
            Case _ID_TbEncryptDecrypt : Return _Col_ID_TbEncryptDecrypt
            ' Each Case pairs a logical constant with the _Col_ constant of the same name.
            ' _GetSqlCommand reads the _Col_ constants directly and never calls this function, so
            ' a wrong pairing here would not show up in the SELECT lists.
            Case _Reference_NameComputer_TbEncryptDecrypt : Return _Col_Reference_NameComputer_TbEncryptDecrypt
            Case _Encrypt_NameComputer_TbEncryptDecrypt : Return _Col_Encrypt_NameComputer_TbEncryptDecrypt
            Case _Decrypt_NameComputer_TbEncryptDecrypt : Return _Col_Decrypt_NameComputer_TbEncryptDecrypt
            Case _Reference_IP_TbEncryptDecrypt : Return _Col_Reference_IP_TbEncryptDecrypt
            Case _Encrypt_IP_TbEncryptDecrypt : Return _Col_Encrypt_IP_TbEncryptDecrypt
            Case _Decrypt_IP_TbEncryptDecrypt : Return _Col_Decrypt_IP_TbEncryptDecrypt
            Case _Reference_EndDateLicense_TbEncryptDecrypt : Return _Col_Reference_EndDateLicense_TbEncryptDecrypt
            Case _Encrypt_EndDateLicense_TbEncryptDecrypt : Return _Col_Encrypt_EndDateLicense_TbEncryptDecrypt
            Case _Decrypt_EndDateLicense_TbEncryptDecrypt : Return _Col_Decrypt_EndDateLicense_TbEncryptDecrypt
            ' Reference_Region maps only to Col2190. Region and Id_TbMantaghe are not logical
            ' constants, so passing either of them reaches Case Else and returns Nothing.
            Case _Reference_Region_TbEncryptDecrypt : Return _Col_Reference_Region_TbEncryptDecrypt
            Case _Encrypt_Region_TbEncryptDecrypt : Return _Col_Encrypt_Region_TbEncryptDecrypt
            Case _Decrypt_Region_TbEncryptDecrypt : Return _Col_Decrypt_Region_TbEncryptDecrypt
            ' VersionSoftware maps to Col2193 to Col2195. CaptionVersionSoftware, despite the
            ' similar name, has its own Cases further down that return Col2310 to Col2312.
            Case _Reference_VersionSoftware_TbEncryptDecrypt : Return _Col_Reference_VersionSoftware_TbEncryptDecrypt
            Case _Encrypt_VersionSoftware_TbEncryptDecrypt : Return _Col_Encrypt_VersionSoftware_TbEncryptDecrypt
            Case _Decrypt_VersionSoftware_TbEncryptDecrypt : Return _Col_Decrypt_VersionSoftware_TbEncryptDecrypt
            Case _Reference_MaxValue_TbEncryptDecrypt : Return _Col_Reference_MaxValue_TbEncryptDecrypt
            Case _Encrypt_MaxValue_TbEncryptDecrypt : Return _Col_Encrypt_MaxValue_TbEncryptDecrypt
            Case _Decrypt_MaxValue_TbEncryptDecrypt : Return _Col_Decrypt_MaxValue_TbEncryptDecrypt
            Case _Reference_TypeDataBase_TbEncryptDecrypt : Return _Col_Reference_TypeDataBase_TbEncryptDecrypt
            Case _Encrypt_TypeDataBase_TbEncryptDecrypt : Return _Col_Encrypt_TypeDataBase_TbEncryptDecrypt
            Case _Decrypt_TypeDataBase_TbEncryptDecrypt : Return _Col_Decrypt_TypeDataBase_TbEncryptDecrypt
            Case _Reference_IS_Main_TbEncryptDecrypt : Return _Col_Reference_IS_Main_TbEncryptDecrypt
            Case _Encrypt_IS_Main_TbEncryptDecrypt : Return _Col_Encrypt_IS_Main_TbEncryptDecrypt
            Case _Decrypt_IS_Main_TbEncryptDecrypt : Return _Col_Decrypt_IS_Main_TbEncryptDecrypt
            Case _Reference_Date_Max_TbEncryptDecrypt : Return _Col_Reference_Date_Max_TbEncryptDecrypt
            Case _Encrypt_Date_Max_TbEncryptDecrypt : Return _Col_Encrypt_Date_Max_TbEncryptDecrypt
            Case _Decrypt_Date_Max_TbEncryptDecrypt : Return _Col_Decrypt_Date_Max_TbEncryptDecrypt
            ' Date_Max and Date_Max_For_Edition share a prefix, but a Case needs the whole string
            ' to match. Neither name can therefore be taken for the other, whatever order the
            ' Cases are in.
            Case _Reference_Date_Max_For_Edition_TbEncryptDecrypt : Return _Col_Reference_Date_Max_For_Edition_TbEncryptDecrypt
            Case _Encrypt_Date_Max_For_Edition_TbEncryptDecrypt : Return _Col_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt
            Case _Decrypt_Date_Max_For_Edition_TbEncryptDecrypt : Return _Col_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt
            Case _Reference_Relation_TbEncryptDecrypt : Return _Col_Reference_Relation_TbEncryptDecrypt
            Case _Encrypt_Relation_TbEncryptDecrypt : Return _Col_Encrypt_Relation_TbEncryptDecrypt
            Case _Decrypt_Relation_TbEncryptDecrypt : Return _Col_Decrypt_Relation_TbEncryptDecrypt
            ' As a worked example, the ReportOne Reference name returns Col2307, three ids below
            ' the Col2310 that the CaptionVersionSoftware Reference name returns further down.
            Case _Reference_AddressDownloadReportOne_TbEncryptDecrypt : Return _Col_Reference_AddressDownloadReportOne_TbEncryptDecrypt
            Case _Encrypt_AddressDownloadReportOne_TbEncryptDecrypt : Return _Col_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt
            Case _Decrypt_AddressDownloadReportOne_TbEncryptDecrypt : Return _Col_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt
            Case _Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt : Return _Col_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt
            Case _Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt : Return _Col_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt
            Case _Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt : Return _Col_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt
            Case _Reference_AddressDownloadReportTwo_TbEncryptDecrypt : Return _Col_Reference_AddressDownloadReportTwo_TbEncryptDecrypt
            Case _Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt : Return _Col_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt
            Case _Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt : Return _Col_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt
            Case _Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt : Return _Col_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt
            Case _Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt : Return _Col_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt
            Case _Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt : Return _Col_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt
            Case _Reference_DirectFromAddressDownload_TbEncryptDecrypt : Return _Col_Reference_DirectFromAddressDownload_TbEncryptDecrypt
            Case _Encrypt_DirectFromAddressDownload_TbEncryptDecrypt : Return _Col_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt
            Case _Decrypt_DirectFromAddressDownload_TbEncryptDecrypt : Return _Col_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt
            ' The function only maps a logical name to an id. A physical id such as Col2310 passed
            ' in equals no logical name, so it finds no Case and returns Nothing.
            Case _Reference_CaptionVersionSoftware_TbEncryptDecrypt : Return _Col_Reference_CaptionVersionSoftware_TbEncryptDecrypt
            Case _Encrypt_CaptionVersionSoftware_TbEncryptDecrypt : Return _Col_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt
            Case _Decrypt_CaptionVersionSoftware_TbEncryptDecrypt : Return _Col_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt
            ' Form580_NameOne maps to Col2250. From this Case to the last one, the returned ids
            ' rise strictly from 2250 to 2285.
            Case _Reference_Form580_NameOne_TbEncryptDecrypt : Return _Col_Reference_Form580_NameOne_TbEncryptDecrypt
            Case _Encrypt_Form580_NameOne_TbEncryptDecrypt : Return _Col_Encrypt_Form580_NameOne_TbEncryptDecrypt
            Case _Decrypt_Form580_NameOne_TbEncryptDecrypt : Return _Col_Decrypt_Form580_NameOne_TbEncryptDecrypt
            Case _Reference_Form580_FamilyOne_TbEncryptDecrypt : Return _Col_Reference_Form580_FamilyOne_TbEncryptDecrypt
            Case _Encrypt_Form580_FamilyOne_TbEncryptDecrypt : Return _Col_Encrypt_Form580_FamilyOne_TbEncryptDecrypt
            Case _Decrypt_Form580_FamilyOne_TbEncryptDecrypt : Return _Col_Decrypt_Form580_FamilyOne_TbEncryptDecrypt
            Case _Reference_Form580_PostOne_TbEncryptDecrypt : Return _Col_Reference_Form580_PostOne_TbEncryptDecrypt
            Case _Encrypt_Form580_PostOne_TbEncryptDecrypt : Return _Col_Encrypt_Form580_PostOne_TbEncryptDecrypt
            Case _Decrypt_Form580_PostOne_TbEncryptDecrypt : Return _Col_Decrypt_Form580_PostOne_TbEncryptDecrypt
            ' The second Form580 set starts at Col2259 for NameTwo and ends at Col2267 for
            ' PostTwo's Decrypt name.
            Case _Reference_Form580_NameTwo_TbEncryptDecrypt : Return _Col_Reference_Form580_NameTwo_TbEncryptDecrypt
            Case _Encrypt_Form580_NameTwo_TbEncryptDecrypt : Return _Col_Encrypt_Form580_NameTwo_TbEncryptDecrypt
            Case _Decrypt_Form580_NameTwo_TbEncryptDecrypt : Return _Col_Decrypt_Form580_NameTwo_TbEncryptDecrypt
            Case _Reference_Form580_FamilyTwo_TbEncryptDecrypt : Return _Col_Reference_Form580_FamilyTwo_TbEncryptDecrypt
            Case _Encrypt_Form580_FamilyTwo_TbEncryptDecrypt : Return _Col_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt
            Case _Decrypt_Form580_FamilyTwo_TbEncryptDecrypt : Return _Col_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt
            Case _Reference_Form580_PostTwo_TbEncryptDecrypt : Return _Col_Reference_Form580_PostTwo_TbEncryptDecrypt
            Case _Encrypt_Form580_PostTwo_TbEncryptDecrypt : Return _Col_Encrypt_Form580_PostTwo_TbEncryptDecrypt
            Case _Decrypt_Form580_PostTwo_TbEncryptDecrypt : Return _Col_Decrypt_Form580_PostTwo_TbEncryptDecrypt
            ' The Misarel Cases return Col2268 to Col2276 in Reference, Encrypt, Decrypt order per
            ' setting.
            Case _Reference_NameMisarel_TbEncryptDecrypt : Return _Col_Reference_NameMisarel_TbEncryptDecrypt
            Case _Encrypt_NameMisarel_TbEncryptDecrypt : Return _Col_Encrypt_NameMisarel_TbEncryptDecrypt
            Case _Decrypt_NameMisarel_TbEncryptDecrypt : Return _Col_Decrypt_NameMisarel_TbEncryptDecrypt
            Case _Reference_FamilyMisarel_TbEncryptDecrypt : Return _Col_Reference_FamilyMisarel_TbEncryptDecrypt
            Case _Encrypt_FamilyMisarel_TbEncryptDecrypt : Return _Col_Encrypt_FamilyMisarel_TbEncryptDecrypt
            Case _Decrypt_FamilyMisarel_TbEncryptDecrypt : Return _Col_Decrypt_FamilyMisarel_TbEncryptDecrypt
            Case _Reference_PostMisarel_TbEncryptDecrypt : Return _Col_Reference_PostMisarel_TbEncryptDecrypt
            Case _Encrypt_PostMisarel_TbEncryptDecrypt : Return _Col_Encrypt_PostMisarel_TbEncryptDecrypt
            Case _Decrypt_PostMisarel_TbEncryptDecrypt : Return _Col_Decrypt_PostMisarel_TbEncryptDecrypt
            ' The Riasat Cases return Col2277 to Col2285. Col2285 is the last id this function can
            ' return before Case Else.
            Case _Reference_NameRiasat_TbEncryptDecrypt : Return _Col_Reference_NameRiasat_TbEncryptDecrypt
            Case _Encrypt_NameRiasat_TbEncryptDecrypt : Return _Col_Encrypt_NameRiasat_TbEncryptDecrypt
            Case _Decrypt_NameRiasat_TbEncryptDecrypt : Return _Col_Decrypt_NameRiasat_TbEncryptDecrypt
            Case _Reference_FamilyRiasat_TbEncryptDecrypt : Return _Col_Reference_FamilyRiasat_TbEncryptDecrypt
            Case _Encrypt_FamilyRiasat_TbEncryptDecrypt : Return _Col_Encrypt_FamilyRiasat_TbEncryptDecrypt
            Case _Decrypt_FamilyRiasat_TbEncryptDecrypt : Return _Col_Decrypt_FamilyRiasat_TbEncryptDecrypt
            Case _Reference_PostRiasat_TbEncryptDecrypt : Return _Col_Reference_PostRiasat_TbEncryptDecrypt
            Case _Encrypt_PostRiasat_TbEncryptDecrypt : Return _Col_Encrypt_PostRiasat_TbEncryptDecrypt
            ' This is the last Case before Case Else. A new logical name needs its own Case, or it
            ' falls through to Nothing without any error.
            Case _Decrypt_PostRiasat_TbEncryptDecrypt : Return _Col_Decrypt_PostRiasat_TbEncryptDecrypt

            ' An unknown name gives Nothing rather than an exception, so a caller has to check the
            ' result before using it as a column id.
            Case Else
                ' Visual Basic's & treats Nothing as an empty string. Concatenating "Tb115." with
                ' this result gives "Tb115." with no column, and no error appears until that text
                ' is used in a query.
                Return Nothing
        End Select
    End Function
    '//____________________________________________________________________________________________________________________

    Shared Function _GetSqlCommand(ByVal _var As ClsGlobal._Type_Value_Return) As String
        ' Builds only the column list of a SELECT for table Tb115; no SELECT keyword, FROM clause
        ' or condition is added here. In the plain branch each item has the form Tb115.ColNNNN as
        ' Alias. For example, the computer-name reference item becomes "Tb115.Col2181 as
        ' Reference_NameComputer_TbEncryptDecrypt,". In the pass-phrase branch every item except
        ' the ID is produced by ClsGlobal._GetString_DecryptByPassPhrase from the qualified column
        ' and the same alias.
        Dim _tmp As String = String.Empty

        ' Only _Select_Source_By_DecryptByPassPhrase takes the pass-phrase path. Every other value
        ' of _Type_Value_Return goes to Case Else and gets the plain column list, so the result is
        ' never an empty string.
        Select Case _var
            ' Enum members are compared by value. A member added to _Type_Value_Return later also
            ' falls to Case Else unless a Case for it is written here.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The ID is selected as stored, without the pass-phrase wrapper, in both branches.
                _tmp &= _TablesName & "." & _Col_ID_TbEncryptDecrypt & " as ID_TbEncryptDecrypt,"
                ' The Region reference column appears three times in this list. It is aliased
                ' Region here and Id_TbMantaghe on the next line, and appears again under its own
                ' logical name further down. All three read the same physical column, Col2190.
                ' Removing one of these extra aliases removes that name from the result while the
                ' other two still return the value.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt, "Region", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' _BuildTable creates neither Region nor Id_TbMantaghe, so these two names exist
                ' only in query results and have no column in this DataTable.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt, "Id_TbMantaghe", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' From here on the items follow the constant order, one Reference, Encrypt and
                ' Decrypt triple per setting. Each is built with the same argument values, except
                ' the direct-download flag columns below. Every item except the last ends with a
                ' comma.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_NameComputer_TbEncryptDecrypt, _Reference_NameComputer_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Traced: the first argument is "Tb115.Col2181" and the second
                ' "Reference_NameComputer_TbEncryptDecrypt", the same text the plain branch puts
                ' after as. This is item 3, counting from 0, after ID, Region and Id_TbMantaghe.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_NameComputer_TbEncryptDecrypt, _Encrypt_NameComputer_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_NameComputer_TbEncryptDecrypt, _Decrypt_NameComputer_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_IP_TbEncryptDecrypt, _Reference_IP_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_IP_TbEncryptDecrypt, _Encrypt_IP_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_IP_TbEncryptDecrypt, _Decrypt_IP_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_EndDateLicense_TbEncryptDecrypt, _Reference_EndDateLicense_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_EndDateLicense_TbEncryptDecrypt, _Encrypt_EndDateLicense_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_EndDateLicense_TbEncryptDecrypt, _Decrypt_EndDateLicense_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' This is the third use of Col2190 in this branch. The Encrypt and Decrypt Region
                ' lines that follow read Col2191 and Col2192 once each.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt, _Reference_Region_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Region_TbEncryptDecrypt, _Encrypt_Region_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Region_TbEncryptDecrypt, _Decrypt_Region_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_VersionSoftware_TbEncryptDecrypt, _Reference_VersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_VersionSoftware_TbEncryptDecrypt, _Encrypt_VersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_VersionSoftware_TbEncryptDecrypt, _Decrypt_VersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Here the alias is passed to the helper as an argument, so no As keyword appears
                ' in these MaxValue lines, unlike their plain-branch counterparts.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_MaxValue_TbEncryptDecrypt, _Reference_MaxValue_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_MaxValue_TbEncryptDecrypt, _Encrypt_MaxValue_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_MaxValue_TbEncryptDecrypt, _Decrypt_MaxValue_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_TypeDataBase_TbEncryptDecrypt, _Reference_TypeDataBase_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_TypeDataBase_TbEncryptDecrypt, _Encrypt_TypeDataBase_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_TypeDataBase_TbEncryptDecrypt, _Decrypt_TypeDataBase_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_IS_Main_TbEncryptDecrypt, _Reference_IS_Main_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_IS_Main_TbEncryptDecrypt, _Encrypt_IS_Main_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_IS_Main_TbEncryptDecrypt, _Decrypt_IS_Main_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Date_Max_TbEncryptDecrypt, _Reference_Date_Max_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Date_Max_TbEncryptDecrypt, _Encrypt_Date_Max_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Date_Max_TbEncryptDecrypt, _Decrypt_Date_Max_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Date_Max_For_Edition_TbEncryptDecrypt, _Reference_Date_Max_For_Edition_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, _Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt, _Decrypt_Date_Max_For_Edition_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Each item is only assembled as text. A physical id that is missing from the
                ' database is not noticed when this string is built, only when the query that
                ' contains it runs.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Relation_TbEncryptDecrypt, _Reference_Relation_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Relation_TbEncryptDecrypt, _Encrypt_Relation_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Relation_TbEncryptDecrypt, _Decrypt_Relation_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The AddressDownload lines keep declaration order, so the query reads Col2307 to
                ' Col2309, then Col2313 to Col2315, then Col2423 upward. The ids in between, 2310
                ' to 2312, are read later under the CaptionVersionSoftware names.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_AddressDownloadReportOne_TbEncryptDecrypt, _Reference_AddressDownloadReportOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, _Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt, _Decrypt_AddressDownloadReportOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt, _Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, _Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, _Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The Two address groups read Col2423 to Col2428. The step of 108 from
                ' SoftwareOne's last id has no effect here, because each line names its own
                ' constant.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_AddressDownloadReportTwo_TbEncryptDecrypt, _Reference_AddressDownloadReportTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, _Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt, _Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt, _Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, _Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, _Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The Reference and Decrypt columns of DirectFromAddressDownload are the only ones
                ' requested with True and the type name "Boolean". The Encrypt column between them
                ' keeps False and an empty type name, like every other column. Keep this
                ' per-column difference if these lines are edited or regenerated.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_DirectFromAddressDownload_TbEncryptDecrypt, _Reference_DirectFromAddressDownload_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, _Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt, _Decrypt_DirectFromAddressDownload_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, True, "Boolean", False) & ","
                ' CaptionVersionSoftware goes back to the common argument set, False and an empty
                ' type name, right after the two Boolean requests above.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_CaptionVersionSoftware_TbEncryptDecrypt, _Reference_CaptionVersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, _Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt, _Decrypt_CaptionVersionSoftware_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Every Form580 item passes the same _Select_Hedear item type and the same False,
                ' empty and False arguments. A change to how these columns are requested has to be
                ' repeated on each line.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_NameOne_TbEncryptDecrypt, _Reference_Form580_NameOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_NameOne_TbEncryptDecrypt, _Encrypt_Form580_NameOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_NameOne_TbEncryptDecrypt, _Decrypt_Form580_NameOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_FamilyOne_TbEncryptDecrypt, _Reference_Form580_FamilyOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_FamilyOne_TbEncryptDecrypt, _Encrypt_Form580_FamilyOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_FamilyOne_TbEncryptDecrypt, _Decrypt_Form580_FamilyOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_PostOne_TbEncryptDecrypt, _Reference_Form580_PostOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_PostOne_TbEncryptDecrypt, _Encrypt_Form580_PostOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_PostOne_TbEncryptDecrypt, _Decrypt_Form580_PostOne_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' NameTwo's Reference item is number 63, counting from 0, in this list. That is
                ' its DataTable ordinal 61 plus the two extra Region items.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_NameTwo_TbEncryptDecrypt, _Reference_Form580_NameTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_NameTwo_TbEncryptDecrypt, _Encrypt_Form580_NameTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_NameTwo_TbEncryptDecrypt, _Decrypt_Form580_NameTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_FamilyTwo_TbEncryptDecrypt, _Reference_Form580_FamilyTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, _Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt, _Decrypt_Form580_FamilyTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_Form580_PostTwo_TbEncryptDecrypt, _Reference_Form580_PostTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_Form580_PostTwo_TbEncryptDecrypt, _Encrypt_Form580_PostTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_Form580_PostTwo_TbEncryptDecrypt, _Decrypt_Form580_PostTwo_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The Misarel items read Col2268 to Col2276 in order.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_NameMisarel_TbEncryptDecrypt, _Reference_NameMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_NameMisarel_TbEncryptDecrypt, _Encrypt_NameMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_NameMisarel_TbEncryptDecrypt, _Decrypt_NameMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_FamilyMisarel_TbEncryptDecrypt, _Reference_FamilyMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_FamilyMisarel_TbEncryptDecrypt, _Encrypt_FamilyMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_FamilyMisarel_TbEncryptDecrypt, _Decrypt_FamilyMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_PostMisarel_TbEncryptDecrypt, _Reference_PostMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_PostMisarel_TbEncryptDecrypt, _Encrypt_PostMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_PostMisarel_TbEncryptDecrypt, _Decrypt_PostMisarel_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The Riasat items read Col2277 to Col2285, in the same Name, Family, Post order
                ' as the Form580 and Misarel groups.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_NameRiasat_TbEncryptDecrypt, _Reference_NameRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_NameRiasat_TbEncryptDecrypt, _Encrypt_NameRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_NameRiasat_TbEncryptDecrypt, _Decrypt_NameRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_FamilyRiasat_TbEncryptDecrypt, _Reference_FamilyRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_FamilyRiasat_TbEncryptDecrypt, _Encrypt_FamilyRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_FamilyRiasat_TbEncryptDecrypt, _Decrypt_FamilyRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Reference_PostRiasat_TbEncryptDecrypt, _Reference_PostRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' This item still ends in a comma. Only the final line omits it, so 89 commas
                ' separate the 90 items of this branch.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Encrypt_PostRiasat_TbEncryptDecrypt, _Encrypt_PostRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The last item has no trailing comma, so the list does not end in a comma. A
                ' column added after it needs a comma appended to this line first.
                _tmp &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Decrypt_PostRiasat_TbEncryptDecrypt, _Decrypt_PostRiasat_TbEncryptDecrypt, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Every item in this branch is built from constants alone, so it returns the same text
            ' on every call, whichever non-pass-phrase value was passed.
            Case Else

                ' Plain branch: the stored values are selected unchanged. Its aliases are written
                ' as string literals, and they must stay equal to the logical-name constants
                ' passed in the pass-phrase branch, so that both branches return the same column
                ' names.
                _tmp &= _TablesName & "." & _Col_ID_TbEncryptDecrypt & " as ID_TbEncryptDecrypt,"
                ' Same triple exposure of the Region reference column as in the pass-phrase
                ' branch: Region, Id_TbMantaghe and, further down,
                ' Reference_Region_TbEncryptDecrypt all read Col2190.
                _tmp &= _TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt & " as Region,"
                ' The plain list also starts with ID, Region and Id_TbMantaghe, so both branches
                ' yield the same 90 column names in the same order. Results from either branch can
                ' therefore be read by the same names and positions.
                _tmp &= _TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt & " as Id_TbMantaghe,"
                _tmp &= _TablesName & "." & _Col_Reference_NameComputer_TbEncryptDecrypt & " as Reference_NameComputer_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_NameComputer_TbEncryptDecrypt & " as Encrypt_NameComputer_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_NameComputer_TbEncryptDecrypt & " as Decrypt_NameComputer_TbEncryptDecrypt,"
                ' Traced: this line yields "Tb115.Col2184 as Reference_IP_TbEncryptDecrypt,". That
                ' is the qualified id, a space, the keyword, the logical name and a comma, with no
                ' space after the comma.
                _tmp &= _TablesName & "." & _Col_Reference_IP_TbEncryptDecrypt & " as Reference_IP_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_IP_TbEncryptDecrypt & " as Encrypt_IP_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_IP_TbEncryptDecrypt & " as Decrypt_IP_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_EndDateLicense_TbEncryptDecrypt & " as Reference_EndDateLicense_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_EndDateLicense_TbEncryptDecrypt & " as Encrypt_EndDateLicense_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_EndDateLicense_TbEncryptDecrypt & " as Decrypt_EndDateLicense_TbEncryptDecrypt,"
                ' Col2190 is read here for the third time in this branch, under its own logical
                ' name. Of its three aliases, this is the only one that matches a column in the
                ' DataTable.
                _tmp &= _TablesName & "." & _Col_Reference_Region_TbEncryptDecrypt & " as Reference_Region_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Region_TbEncryptDecrypt & " as Encrypt_Region_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Region_TbEncryptDecrypt & " as Decrypt_Region_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_VersionSoftware_TbEncryptDecrypt & " as Reference_VersionSoftware_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_VersionSoftware_TbEncryptDecrypt & " as Encrypt_VersionSoftware_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_VersionSoftware_TbEncryptDecrypt & " as Decrypt_VersionSoftware_TbEncryptDecrypt,"
                ' The capitalised As on these three lines is the same keyword as the lowercase as
                ' elsewhere. SQL keywords are not case-sensitive, so these aliases behave like the
                ' others.
                _tmp &= _TablesName & "." & _Col_Reference_MaxValue_TbEncryptDecrypt & " As Reference_MaxValue_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_MaxValue_TbEncryptDecrypt & " As Encrypt_MaxValue_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_MaxValue_TbEncryptDecrypt & " As Decrypt_MaxValue_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_TypeDataBase_TbEncryptDecrypt & " as Reference_TypeDataBase_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_TypeDataBase_TbEncryptDecrypt & " as Encrypt_TypeDataBase_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_TypeDataBase_TbEncryptDecrypt & " as Decrypt_TypeDataBase_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_IS_Main_TbEncryptDecrypt & " as Reference_IS_Main_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_IS_Main_TbEncryptDecrypt & " as Encrypt_IS_Main_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_IS_Main_TbEncryptDecrypt & " as Decrypt_IS_Main_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Date_Max_TbEncryptDecrypt & " as Reference_Date_Max_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Date_Max_TbEncryptDecrypt & " as Encrypt_Date_Max_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Date_Max_TbEncryptDecrypt & " as Decrypt_Date_Max_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Date_Max_For_Edition_TbEncryptDecrypt & " as Reference_Date_Max_For_Edition_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt & " as Encrypt_Date_Max_For_Edition_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt & " as Decrypt_Date_Max_For_Edition_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Relation_TbEncryptDecrypt & " as Reference_Relation_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Relation_TbEncryptDecrypt & " as Encrypt_Relation_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Relation_TbEncryptDecrypt & " as Decrypt_Relation_TbEncryptDecrypt,"
                ' Each AddressDownload alias here is a literal that must match its constant
                ' character for character. For example, Col2307 must come back as
                ' Reference_AddressDownloadReportOne_TbEncryptDecrypt.
                _tmp &= _TablesName & "." & _Col_Reference_AddressDownloadReportOne_TbEncryptDecrypt & " as Reference_AddressDownloadReportOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt & " as Encrypt_AddressDownloadReportOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt & " as Decrypt_AddressDownloadReportOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt & " as Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt & " as Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt & " as Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt,"
                ' Traced: "Tb115.Col2423 as Reference_AddressDownloadReportTwo_TbEncryptDecrypt,".
                ' The following lines continue up to Col2428 for SoftwareTwo's Decrypt column.
                _tmp &= _TablesName & "." & _Col_Reference_AddressDownloadReportTwo_TbEncryptDecrypt & " as Reference_AddressDownloadReportTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt & " as Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt & " as Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt & " as Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt & " as Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt & " as Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt,"
                ' Unlike the pass-phrase branch, the direct-download flag columns here get no
                ' Boolean handling and come back exactly as stored.
                _tmp &= _TablesName & "." & _Col_Reference_DirectFromAddressDownload_TbEncryptDecrypt & " as Reference_DirectFromAddressDownload_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt & " as Encrypt_DirectFromAddressDownload_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt & " as Decrypt_DirectFromAddressDownload_TbEncryptDecrypt,"
                ' CaptionVersionSoftware follows the flag columns exactly as in the pass-phrase
                ' branch. Its three aliases are items 51 to 53, counting from 0, in both lists.
                _tmp &= _TablesName & "." & _Col_Reference_CaptionVersionSoftware_TbEncryptDecrypt & " as Reference_CaptionVersionSoftware_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt & " as Encrypt_CaptionVersionSoftware_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt & " as Decrypt_CaptionVersionSoftware_TbEncryptDecrypt,"
                ' Form580 NameOne reads Col2250 as Reference_Form580_NameOne_TbEncryptDecrypt.
                ' From here on the plain items read ids 2250 to 2285 in order, one per line.
                _tmp &= _TablesName & "." & _Col_Reference_Form580_NameOne_TbEncryptDecrypt & " as Reference_Form580_NameOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_NameOne_TbEncryptDecrypt & " as Encrypt_Form580_NameOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_NameOne_TbEncryptDecrypt & " as Decrypt_Form580_NameOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Form580_FamilyOne_TbEncryptDecrypt & " as Reference_Form580_FamilyOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_FamilyOne_TbEncryptDecrypt & " as Encrypt_Form580_FamilyOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_FamilyOne_TbEncryptDecrypt & " as Decrypt_Form580_FamilyOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Form580_PostOne_TbEncryptDecrypt & " as Reference_Form580_PostOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_PostOne_TbEncryptDecrypt & " as Encrypt_Form580_PostOne_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_PostOne_TbEncryptDecrypt & " as Decrypt_Form580_PostOne_TbEncryptDecrypt,"
                ' Traced: "Tb115.Col2259 as Reference_Form580_NameTwo_TbEncryptDecrypt,". This is
                ' item 63, counting from 0, the same position as in the pass-phrase branch.
                _tmp &= _TablesName & "." & _Col_Reference_Form580_NameTwo_TbEncryptDecrypt & " as Reference_Form580_NameTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_NameTwo_TbEncryptDecrypt & " as Encrypt_Form580_NameTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_NameTwo_TbEncryptDecrypt & " as Decrypt_Form580_NameTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Form580_FamilyTwo_TbEncryptDecrypt & " as Reference_Form580_FamilyTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt & " as Encrypt_Form580_FamilyTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt & " as Decrypt_Form580_FamilyTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_Form580_PostTwo_TbEncryptDecrypt & " as Reference_Form580_PostTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_Form580_PostTwo_TbEncryptDecrypt & " as Encrypt_Form580_PostTwo_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_Form580_PostTwo_TbEncryptDecrypt & " as Decrypt_Form580_PostTwo_TbEncryptDecrypt,"
                ' A mistyped alias literal here would still be valid SQL. The result would then
                ' have a column that no DataTable column matches by name, and no error would point
                ' to it.
                _tmp &= _TablesName & "." & _Col_Reference_NameMisarel_TbEncryptDecrypt & " as Reference_NameMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_NameMisarel_TbEncryptDecrypt & " as Encrypt_NameMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_NameMisarel_TbEncryptDecrypt & " as Decrypt_NameMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_FamilyMisarel_TbEncryptDecrypt & " as Reference_FamilyMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_FamilyMisarel_TbEncryptDecrypt & " as Encrypt_FamilyMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_FamilyMisarel_TbEncryptDecrypt & " as Decrypt_FamilyMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_PostMisarel_TbEncryptDecrypt & " as Reference_PostMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_PostMisarel_TbEncryptDecrypt & " as Encrypt_PostMisarel_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_PostMisarel_TbEncryptDecrypt & " as Decrypt_PostMisarel_TbEncryptDecrypt,"
                ' The Riasat items read Col2277 to Col2285 and close the list.
                _tmp &= _TablesName & "." & _Col_Reference_NameRiasat_TbEncryptDecrypt & " as Reference_NameRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_NameRiasat_TbEncryptDecrypt & " as Encrypt_NameRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_NameRiasat_TbEncryptDecrypt & " as Decrypt_NameRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_FamilyRiasat_TbEncryptDecrypt & " as Reference_FamilyRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Encrypt_FamilyRiasat_TbEncryptDecrypt & " as Encrypt_FamilyRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Decrypt_FamilyRiasat_TbEncryptDecrypt & " as Decrypt_FamilyRiasat_TbEncryptDecrypt,"
                _tmp &= _TablesName & "." & _Col_Reference_PostRiasat_TbEncryptDecrypt & " as Reference_PostRiasat_TbEncryptDecrypt,"
                ' Encrypt_PostRiasat is item 88 of 90, counting from 0, and still ends with a
                ' comma. Decrypt_PostRiasat, item 89, is the last.
                _tmp &= _TablesName & "." & _Col_Encrypt_PostRiasat_TbEncryptDecrypt & " as Encrypt_PostRiasat_TbEncryptDecrypt,"
                ' Last item, again without a trailing comma. A column added after it needs the
                ' comma added here.
                _tmp &= _TablesName & "." & _Col_Decrypt_PostRiasat_TbEncryptDecrypt & " as Decrypt_PostRiasat_TbEncryptDecrypt"
        End Select
        ' Every item qualifies its column with Tb115, so the query that embeds this list has to
        ' refer to the table by that name and not by a different table alias.
        Return _tmp
    End Function

    ''' <summary>
    ''' In-memory record for one row of the table. It has one field per logical column, with the
    ''' same name and leading underscore as the outer constant, plus a matching _Update flag for
    ''' every setting field. The ID has no update flag.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' Held as Int64 here, while the DataTable column built by _BuildTable holds the ID as a
        ''' string.
        ''' </summary>
        Public _ID_TbEncryptDecrypt As Int64
        ''' <summary>
        ''' Every setting field is a string, whatever it holds (licence dates, limits, IP, download
        ''' addresses, flags), in its reference, encrypted and decrypted forms alike. Parse the
        ''' value wherever a typed value is needed.
        ''' </summary>
        Public _Reference_NameComputer_TbEncryptDecrypt As String
        ''' <summary>
        ''' Inside InfoTable, an unqualified name such as _Encrypt_NameComputer_TbEncryptDecrypt
        ''' means this field, which hides the outer constant of the same name. Code here that needs
        ''' the column name must write
        ''' ClsTbEncryptDecryptData._Encrypt_NameComputer_TbEncryptDecrypt.
        ''' </summary>
        Public _Encrypt_NameComputer_TbEncryptDecrypt As String
        Public _Decrypt_NameComputer_TbEncryptDecrypt As String
        ''' <summary>
        ''' InfoTable is a class, so assigning an instance to another variable shares one object. A
        ''' change to _Reference_IP_TbEncryptDecrypt through either variable is seen through both.
        ''' </summary>
        Public _Reference_IP_TbEncryptDecrypt As String
        Public _Encrypt_IP_TbEncryptDecrypt As String
        Public _Decrypt_IP_TbEncryptDecrypt As String
        ''' <summary>
        ''' Date.Parse on the empty starting value throws FormatException, so a newly built record
        ''' needs a value here before any date conversion.
        ''' </summary>
        Public _Reference_EndDateLicense_TbEncryptDecrypt As String
        Public _Encrypt_EndDateLicense_TbEncryptDecrypt As String
        Public _Decrypt_EndDateLicense_TbEncryptDecrypt As String
        ''' <summary>
        ''' Region has only its three fields here. The Region and Id_TbMantaghe names returned by
        ''' _GetSqlCommand have no field in this class.
        ''' </summary>
        Public _Reference_Region_TbEncryptDecrypt As String
        Public _Encrypt_Region_TbEncryptDecrypt As String
        Public _Decrypt_Region_TbEncryptDecrypt As String
        Public _Reference_VersionSoftware_TbEncryptDecrypt As String
        Public _Encrypt_VersionSoftware_TbEncryptDecrypt As String
        Public _Decrypt_VersionSoftware_TbEncryptDecrypt As String
        ''' <summary>
        ''' Converting the empty starting value with Int64.Parse throws FormatException, so check or
        ''' fill this field before any numeric conversion.
        ''' </summary>
        Public _Reference_MaxValue_TbEncryptDecrypt As String
        Public _Encrypt_MaxValue_TbEncryptDecrypt As String
        Public _Decrypt_MaxValue_TbEncryptDecrypt As String
        Public _Reference_TypeDataBase_TbEncryptDecrypt As String
        Public _Encrypt_TypeDataBase_TbEncryptDecrypt As String
        Public _Decrypt_TypeDataBase_TbEncryptDecrypt As String
        Public _Reference_IS_Main_TbEncryptDecrypt As String
        Public _Encrypt_IS_Main_TbEncryptDecrypt As String
        Public _Decrypt_IS_Main_TbEncryptDecrypt As String
        Public _Reference_Date_Max_TbEncryptDecrypt As String
        Public _Encrypt_Date_Max_TbEncryptDecrypt As String
        Public _Decrypt_Date_Max_TbEncryptDecrypt As String
        Public _Reference_Date_Max_For_Edition_TbEncryptDecrypt As String
        Public _Encrypt_Date_Max_For_Edition_TbEncryptDecrypt As String
        Public _Decrypt_Date_Max_For_Edition_TbEncryptDecrypt As String
        ''' <summary>
        ''' Nothing in InfoTable reads or writes the DataTable or calls _GetSqlCommand. Moving
        ''' values between a record and a row is left to the caller, field by field.
        ''' </summary>
        Public _Reference_Relation_TbEncryptDecrypt As String
        Public _Encrypt_Relation_TbEncryptDecrypt As String
        Public _Decrypt_Relation_TbEncryptDecrypt As String
        Public _Reference_AddressDownloadReportOne_TbEncryptDecrypt As String
        Public _Encrypt_AddressDownloadReportOne_TbEncryptDecrypt As String
        Public _Decrypt_AddressDownloadReportOne_TbEncryptDecrypt As String
        Public _Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt As String
        Public _Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String
        Public _Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As String
        Public _Reference_AddressDownloadReportTwo_TbEncryptDecrypt As String
        Public _Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String
        Public _Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt As String
        Public _Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String
        Public _Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String
        Public _Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As String
        ''' <summary>
        ''' These are strings even though the pass-phrase query asks for two of these columns with a
        ''' Boolean type name. Boolean.Parse on the empty starting value throws FormatException.
        ''' </summary>
        Public _Reference_DirectFromAddressDownload_TbEncryptDecrypt As String
        Public _Encrypt_DirectFromAddressDownload_TbEncryptDecrypt As String
        Public _Decrypt_DirectFromAddressDownload_TbEncryptDecrypt As String
        Public _Reference_CaptionVersionSoftware_TbEncryptDecrypt As String
        Public _Encrypt_CaptionVersionSoftware_TbEncryptDecrypt As String
        Public _Decrypt_CaptionVersionSoftware_TbEncryptDecrypt As String
        Public _Reference_Form580_NameOne_TbEncryptDecrypt As String
        Public _Encrypt_Form580_NameOne_TbEncryptDecrypt As String
        Public _Decrypt_Form580_NameOne_TbEncryptDecrypt As String
        Public _Reference_Form580_FamilyOne_TbEncryptDecrypt As String
        Public _Encrypt_Form580_FamilyOne_TbEncryptDecrypt As String
        Public _Decrypt_Form580_FamilyOne_TbEncryptDecrypt As String
        Public _Reference_Form580_PostOne_TbEncryptDecrypt As String
        Public _Encrypt_Form580_PostOne_TbEncryptDecrypt As String
        Public _Decrypt_Form580_PostOne_TbEncryptDecrypt As String
        Public _Reference_Form580_NameTwo_TbEncryptDecrypt As String
        Public _Encrypt_Form580_NameTwo_TbEncryptDecrypt As String
        Public _Decrypt_Form580_NameTwo_TbEncryptDecrypt As String
        Public _Reference_Form580_FamilyTwo_TbEncryptDecrypt As String
        Public _Encrypt_Form580_FamilyTwo_TbEncryptDecrypt As String
        Public _Decrypt_Form580_FamilyTwo_TbEncryptDecrypt As String
        Public _Reference_Form580_PostTwo_TbEncryptDecrypt As String
        Public _Encrypt_Form580_PostTwo_TbEncryptDecrypt As String
        Public _Decrypt_Form580_PostTwo_TbEncryptDecrypt As String
        Public _Reference_NameMisarel_TbEncryptDecrypt As String
        Public _Encrypt_NameMisarel_TbEncryptDecrypt As String
        Public _Decrypt_NameMisarel_TbEncryptDecrypt As String
        Public _Reference_FamilyMisarel_TbEncryptDecrypt As String
        Public _Encrypt_FamilyMisarel_TbEncryptDecrypt As String
        Public _Decrypt_FamilyMisarel_TbEncryptDecrypt As String
        Public _Reference_PostMisarel_TbEncryptDecrypt As String
        Public _Encrypt_PostMisarel_TbEncryptDecrypt As String
        Public _Decrypt_PostMisarel_TbEncryptDecrypt As String
        Public _Reference_NameRiasat_TbEncryptDecrypt As String
        Public _Encrypt_NameRiasat_TbEncryptDecrypt As String
        Public _Decrypt_NameRiasat_TbEncryptDecrypt As String
        Public _Reference_FamilyRiasat_TbEncryptDecrypt As String
        Public _Encrypt_FamilyRiasat_TbEncryptDecrypt As String
        Public _Decrypt_FamilyRiasat_TbEncryptDecrypt As String
        Public _Reference_PostRiasat_TbEncryptDecrypt As String
        Public _Encrypt_PostRiasat_TbEncryptDecrypt As String
        ''' <summary>
        ''' This is the last setting field. The 87 update flags follow, one for each setting field
        ''' above; the ID has none.
        ''' </summary>
        Public _Decrypt_PostRiasat_TbEncryptDecrypt As String

        ''' <summary>
        ''' One flag per setting field, matched to the field list above name for name. Adding or
        ''' removing a field means adding or removing its flag here and in the constructor too.
        ''' </summary>
        Public _Update_Reference_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated
        ''' <summary>
        ''' This class assigns only the _No member of ClsGlobal._Updated. No other member of that
        ''' enumeration is referenced here.
        ''' </summary>
        Public _Update_Encrypt_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_IP_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_IP_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_IP_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated
        ''' <summary>
        ''' Region has flags only for its three fields. The extra Region and Id_TbMantaghe result
        ''' names have none.
        ''' </summary>
        Public _Update_Reference_Region_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Region_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Region_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Date_Max_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Date_Max_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Date_Max_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Relation_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Relation_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Relation_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt As ClsGlobal._Updated
        ''' <summary>
        ''' The three direct-download flags are independent. Marking the Reference field as updated
        ''' says nothing about its Encrypt or Decrypt partners, and nothing in this class keeps a
        ''' triple's flags in step.
        ''' </summary>
        Public _Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_NameOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_NameOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_NameOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_FamilyOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_PostOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_PostOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_PostOne_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_NameTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_Form580_PostTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_NameMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_NameMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_NameMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_FamilyMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_FamilyMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_FamilyMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_PostMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_PostMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_PostMisarel_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_NameRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_NameRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_NameRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_FamilyRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_FamilyRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Decrypt_FamilyRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Reference_PostRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        Public _Update_Encrypt_PostRiasat_TbEncryptDecrypt As ClsGlobal._Updated
        ''' <summary>
        ''' This is the last flag. The 87 flags match the 87 setting fields, and the constructor
        ''' assigns each one.
        ''' </summary>
        Public _Update_Decrypt_PostRiasat_TbEncryptDecrypt As ClsGlobal._Updated

        ''' <summary>
        ''' Gives every field a defined starting value, so a new record never holds Nothing in a
        ''' string field.
        ''' </summary>
        Public Sub New()
            ' Assigning Nothing to an Int64 stores 0, so a new record starts with ID 0.
            Me._ID_TbEncryptDecrypt = Nothing
            ' Strings start empty rather than Nothing, so they can be concatenated or compared
            ' without a null check.
            Me._Reference_NameComputer_TbEncryptDecrypt = String.Empty
            ' The assignments follow field order. A String field left out here would stay Nothing,
            ' because a field with no initializer defaults to Nothing.
            Me._Encrypt_NameComputer_TbEncryptDecrypt = String.Empty
            Me._Decrypt_NameComputer_TbEncryptDecrypt = String.Empty
            Me._Reference_IP_TbEncryptDecrypt = String.Empty
            Me._Encrypt_IP_TbEncryptDecrypt = String.Empty
            Me._Decrypt_IP_TbEncryptDecrypt = String.Empty
            Me._Reference_EndDateLicense_TbEncryptDecrypt = String.Empty
            Me._Encrypt_EndDateLicense_TbEncryptDecrypt = String.Empty
            Me._Decrypt_EndDateLicense_TbEncryptDecrypt = String.Empty
            Me._Reference_Region_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Region_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Region_TbEncryptDecrypt = String.Empty
            Me._Reference_VersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Encrypt_VersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Decrypt_VersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Reference_MaxValue_TbEncryptDecrypt = String.Empty
            Me._Encrypt_MaxValue_TbEncryptDecrypt = String.Empty
            Me._Decrypt_MaxValue_TbEncryptDecrypt = String.Empty
            Me._Reference_TypeDataBase_TbEncryptDecrypt = String.Empty
            Me._Encrypt_TypeDataBase_TbEncryptDecrypt = String.Empty
            Me._Decrypt_TypeDataBase_TbEncryptDecrypt = String.Empty
            Me._Reference_IS_Main_TbEncryptDecrypt = String.Empty
            Me._Encrypt_IS_Main_TbEncryptDecrypt = String.Empty
            Me._Decrypt_IS_Main_TbEncryptDecrypt = String.Empty
            Me._Reference_Date_Max_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Date_Max_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Date_Max_TbEncryptDecrypt = String.Empty
            Me._Reference_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty
            Me._Reference_Relation_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Relation_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Relation_TbEncryptDecrypt = String.Empty
            Me._Reference_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty
            Me._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty
            Me._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty
            Me._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty
            Me._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty
            Me._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty
            Me._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty
            Me._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty
            Me._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty
            Me._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty
            Me._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty
            Me._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty
            ' The direct-download fields start as empty text, not as "False", so a new record
            ' holds no Boolean value in them until one is assigned.
            Me._Reference_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty
            Me._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty
            Me._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty
            Me._Reference_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_NameOne_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_FamilyOne_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_PostOne_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_NameTwo_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty
            Me._Reference_Form580_PostTwo_TbEncryptDecrypt = String.Empty
            Me._Encrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty
            Me._Decrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty
            Me._Reference_NameMisarel_TbEncryptDecrypt = String.Empty
            Me._Encrypt_NameMisarel_TbEncryptDecrypt = String.Empty
            Me._Decrypt_NameMisarel_TbEncryptDecrypt = String.Empty
            Me._Reference_FamilyMisarel_TbEncryptDecrypt = String.Empty
            Me._Encrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty
            Me._Decrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty
            Me._Reference_PostMisarel_TbEncryptDecrypt = String.Empty
            Me._Encrypt_PostMisarel_TbEncryptDecrypt = String.Empty
            Me._Decrypt_PostMisarel_TbEncryptDecrypt = String.Empty
            Me._Reference_NameRiasat_TbEncryptDecrypt = String.Empty
            Me._Encrypt_NameRiasat_TbEncryptDecrypt = String.Empty
            Me._Decrypt_NameRiasat_TbEncryptDecrypt = String.Empty
            Me._Reference_FamilyRiasat_TbEncryptDecrypt = String.Empty
            Me._Encrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty
            Me._Decrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty
            Me._Reference_PostRiasat_TbEncryptDecrypt = String.Empty
            Me._Encrypt_PostRiasat_TbEncryptDecrypt = String.Empty
            ' This is the last string reset. With the ID handled separately above, all 87 setting
            ' strings are empty from here on.
            Me._Decrypt_PostRiasat_TbEncryptDecrypt = String.Empty

            ' Every flag starts at _No. A field is marked otherwise only after a caller sets its
            ' flag.
            Me._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._No
            ' Every flag starts at _No, so a fresh record reports no field as changed, even though
            ' each string field was just set to String.Empty above.
            Me._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            ' The direct-download flags start at _No like the rest. The Boolean handling in the
            ' pass-phrase query does not change this starting state.
            Me._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            Me._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No
            ' With this last flag set, a new InfoTable holds ID 0, 87 empty strings and 87 flags
            ' at _No.
            Me._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._No

        End Sub
    End Class
End Class
