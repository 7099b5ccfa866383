''' <summary>
''' Defines an untyped DataTable whose 37 text columns match, one for one and in the same order, the
''' aliases in the select list that _GetSqlCommand builds over Tb115, so rows read with that list
''' can be placed into this table by column name. Eight settings each appear as a
''' Reference/Encrypt/Decrypt triple, followed by plain copies of the same eight and four
''' download-address columns. The nested InfoTable holds the triples as strings, and each string has
''' a ClsGlobal._Updated flag that starts at _No.
''' </summary>
Public Class ClsTbEncryptDecryptView
    Inherits System.Data.DataTable
    ''' <summary>
    ''' Assigned as TableName only; it differs from the Tb115 alias in the SQL, so it names the
    ''' DataTable and not the source table.
    ''' </summary>
    Public Const _TablesName As String = "TbEncryptDecryptView"
    
    ''' <summary>
    ''' The schema is built at construction, so a new instance already has every column. Calling the
    ''' public _BuildTable again on the same instance would add the same names a second time, which
    ''' the column collection rejects with a DuplicateNameException.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        ' Columns.Add with only a name creates String columns, so numbers, flags and dates read
        ' into this table arrive as text and callers must convert them.
        Me.Columns.Add("ID_TbEncryptDecrypt")
        Me.Columns.Add("Reference_NameComputer_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_NameComputer_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_NameComputer_TbEncryptDecrypt")
        
        Me.Columns.Add("Reference_IP_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_IP_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_IP_TbEncryptDecrypt")
        
        Me.Columns.Add("Reference_EndDateLicense_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_EndDateLicense_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_EndDateLicense_TbEncryptDecrypt")
        
        Me.Columns.Add("Reference_Region_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_Region_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_Region_TbEncryptDecrypt")

        Me.Columns.Add("Reference_VersionSoftware_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_VersionSoftware_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_VersionSoftware_TbEncryptDecrypt")

        Me.Columns.Add("Reference_MaxValue_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_MaxValue_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_MaxValue_TbEncryptDecrypt")

        Me.Columns.Add("Reference_TypeDataBase_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_TypeDataBase_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_TypeDataBase_TbEncryptDecrypt")
        
        Me.Columns.Add("Reference_IS_Main_TbEncryptDecrypt")
        Me.Columns.Add("Encrypt_IS_Main_TbEncryptDecrypt")
        Me.Columns.Add("Decrypt_IS_Main_TbEncryptDecrypt")
        
        ' The plain columns repeat the Reference values under short names: the SQL maps
        ' NameComputer to the same Col2181 as Reference_NameComputer_TbEncryptDecrypt, and the
        ' other seven follow the same pattern.
        Me.Columns.Add("NameComputer")
        Me.Columns.Add("IP")
        Me.Columns.Add("EndDateLicense")
        Me.Columns.Add("Region")
        Me.Columns.Add("VersionSoftware")
        Me.Columns.Add("MaxValue")
        Me.Columns.Add("TypeDataBase")
        Me.Columns.Add("IS_Main")
        Me.Columns.Add("AddressDownloadReportOne")
        Me.Columns.Add("AddressDownloadSoftwareOne")
        Me.Columns.Add("AddressDownloadReportTwo")
        Me.Columns.Add("AddressDownloadSoftwareTwo")


    End Sub
    ''' <summary>
    ''' Returns only a comma-separated column list, with no SELECT, FROM or WHERE; the caller must
    ''' wrap it and make Tb115 a valid table name or alias in its FROM clause. Keep every alias in
    ''' step with _BuildTable, because a renamed alias no longer matches its column.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim st As String = String.Empty
        ' Each setting uses three consecutive source columns in the order reference, encrypt,
        ' decrypt: NameComputer uses Col2181 to Col2183, IP starts at Col2184, and so on up to
        ' IS_Main at Col2202 to Col2204.
        st &= "Tb115.Col2176 as ID_TbEncryptDecrypt,"
        
        st &= "Tb115.Col2181 as Reference_NameComputer_TbEncryptDecrypt,"
        st &= "Tb115.Col2182 as Encrypt_NameComputer_TbEncryptDecrypt,"
        st &= "Tb115.Col2183 as Decrypt_NameComputer_TbEncryptDecrypt,"
        
        st &= "Tb115.Col2184 as Reference_IP_TbEncryptDecrypt,"
        st &= "Tb115.Col2185 as Encrypt_IP_TbEncryptDecrypt,"
        st &= "Tb115.Col2186 as Decrypt_IP_TbEncryptDecrypt,"
        
        st &= "Tb115.Col2187 as Reference_EndDateLicense_TbEncryptDecrypt,"
        st &= "Tb115.Col2188 as Encrypt_EndDateLicense_TbEncryptDecrypt,"
        st &= "Tb115.Col2189 as Decrypt_EndDateLicense_TbEncryptDecrypt,"

        st &= "Tb115.Col2190 as Reference_Region_TbEncryptDecrypt,"
        st &= "Tb115.Col2191 as Encrypt_Region_TbEncryptDecrypt,"
        st &= "Tb115.Col2192 as Decrypt_Region_TbEncryptDecrypt,"

        st &= "Tb115.Col2193 as Reference_VersionSoftware_TbEncryptDecrypt,"
        st &= "Tb115.Col2194 as Encrypt_VersionSoftware_TbEncryptDecrypt,"
        st &= "Tb115.Col2195 as Decrypt_VersionSoftware_TbEncryptDecrypt,"

        st &= "Tb115.Col2196 as Reference_MaxValue_TbEncryptDecrypt,"
        st &= "Tb115.Col2197 as Encrypt_MaxValue_TbEncryptDecrypt,"
        st &= "Tb115.Col2198 as Decrypt_MaxValue_TbEncryptDecrypt,"

        st &= "Tb115.Col2199 as Reference_TypeDataBase_TbEncryptDecrypt,"
        st &= "Tb115.Col2200 as Encrypt_TypeDataBase_TbEncryptDecrypt,"
        st &= "Tb115.Col2201 as Decrypt_TypeDataBase_TbEncryptDecrypt,"

        st &= "Tb115.Col2202 as Reference_IS_Main_TbEncryptDecrypt,"
        st &= "Tb115.Col2203 as Encrypt_IS_Main_TbEncryptDecrypt,"
        st &= "Tb115.Col2204 as Decrypt_IS_Main_TbEncryptDecrypt,"

        st &= "Tb115.Col2181 as NameComputer,"
        st &= "Tb115.Col2184 as IP,"
        st &= "Tb115.Col2187 as EndDateLicense,"
        st &= "Tb115.Col2190 as Region,"
        st &= "Tb115.Col2193 as VersionSoftware,"
        st &= "Tb115.Col2196 as MaxValue,"
        st &= "Tb115.Col2199 as TypeDataBase,"
        st &= "Tb115.Col2202 as IS_Main,"
        st &= "Tb115.Col2307 as AddressDownloadReportOne,"
        st &= "Tb115.Col2313 as AddressDownloadSoftwareOne,"
        st &= "Tb115.Col2423 as AddressDownloadReportTwo,"
        ' The last item has no trailing comma, so the string can be followed directly by a FROM
        ' clause; adding a column after it means adding a comma here first.
        st &= "Tb115.Col2426 as AddressDownloadSoftwareTwo"

        Return st
    End Function
    ''' <summary>
    ''' Holds one record's values outside the DataTable. Fields start as 0 or String.Empty rather
    ''' than Nothing, so the string fields can be read without null checks.
    ''' </summary>
    Public Class InfoTable

        ''' <summary>
        ''' Only the ID is typed, as Long; every other value is a string, matching the text columns
        ''' of the DataTable.
        ''' </summary>
        Public _ID_TbEncryptDecrypt As Long = 0
        
        Public _Reference_NameComputer_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_NameComputer_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_NameComputer_TbEncryptDecrypt As String = String.Empty
        
        Public _Reference_IP_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_IP_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_IP_TbEncryptDecrypt As String = String.Empty
        
        Public _Reference_EndDateLicense_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_EndDateLicense_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_EndDateLicense_TbEncryptDecrypt As String = String.Empty
        
        Public _Reference_Region_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_Region_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_Region_TbEncryptDecrypt As String = String.Empty


        Public _Reference_VersionSoftware_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_VersionSoftware_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_VersionSoftware_TbEncryptDecrypt As String = String.Empty


        Public _Reference_MaxValue_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_MaxValue_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_MaxValue_TbEncryptDecrypt As String = String.Empty

        Public _Reference_TypeDataBase_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_TypeDataBase_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_TypeDataBase_TbEncryptDecrypt As String = String.Empty

        
        Public _Reference_IS_Main_TbEncryptDecrypt As String = String.Empty
        Public _Encrypt_IS_Main_TbEncryptDecrypt As String = String.Empty
        Public _Decrypt_IS_Main_TbEncryptDecrypt As String = String.Empty

        
        
        ''' <summary>
        ''' Each value field has a flag with the same name prefixed by _Update_. All flags start at
        ''' _No, so a new InfoTable reports no field as updated until a caller sets one.
        ''' </summary>
        Public _Update_Reference_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_NameComputer_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        
        
        
        Public _Update_Reference_IP_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_IP_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_IP_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        
        
        
        Public _Update_Reference_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_EndDateLicense_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        
        
        
        Public _Update_Reference_Region_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_Region_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_Region_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_Reference_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_VersionSoftware_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_Reference_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_MaxValue_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_Reference_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_TypeDataBase_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No

        
        Public _Update_Reference_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Encrypt_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Decrypt_IS_Main_TbEncryptDecrypt As ClsGlobal._Updated = ClsGlobal._Updated._No

        
        
    End Class
End Class
