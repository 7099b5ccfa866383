' Describes an in-memory table that combines Tb22 columns with Tb02 columns, and builds the SQL
' column list that fills it. The constructor sets thirty column names. _GetSqlCommand returns only
' the comma-separated select items, with no SELECT, FROM or WHERE, so a caller must add a FROM
' that exposes the aliases Tb22 and Tb02. Which expressions are emitted depends on the header flag
' and on the shared ClsGlobal._Current_DataBase setting. InfoTable is a plain holder of per-row
' values plus _Start, _End and _Selection.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class ClsTbPrsTakafolView
    Inherits DataTable
    ''' <summary>
    ''' Assigned as TableName in the constructor, so any lookup of this table by name in a DataSet
    ''' depends on this exact string.
    ''' </summary>
    Public Const _TablesName As String = "TbPrsTakafolView"


#Region "Column Name"

#End Region

    ''' <summary>
    ''' Column order here matches the alias order of the two non-header branches of _GetSqlCommand,
    ''' so positional copying from a reader lines up. Each column is added without a type, so
    ''' DataTable makes it a String column.
    ''' </summary>
    Public Sub New()
        TableName = _TablesName

        Columns.Add("CMeli")
        Columns.Add("Code")
        Columns.Add("Name")
        Columns.Add("Family")
        Columns.Add("ID_TbPrs")
        Columns.Add("Jensiat")
        Columns.Add("Status_Taahol")
        Columns.Add("StatusWife_TbPrs")
        Columns.Add("RegionShahrdari_TbPrs")
        Columns.Add("Isar")
        Columns.Add("SnDaftarKol")
        Columns.Add("Address")
        Columns.Add("kPosti")
        Columns.Add("Mob")
        Columns.Add("Tel")
        Columns.Add("ShHesab")
        Columns.Add("Cshobe")
        Columns.Add("Nshobe")

        Columns.Add("InsuranceOmr_TbPrs")
        Columns.Add("Dt_Ejra")

        Columns.Add("Name_TbTakafol")
        Columns.Add("Family_TbTakafol")
        Columns.Add("NFather_TbTakafol")
        Columns.Add("Code_TbTakafol")
        Columns.Add("DtBorn_TbTakafol")
        Columns.Add("Nesbat_TbTakafol")
        Columns.Add("Jensiat_TbTakafol")
        Columns.Add("OccupationState_TbTakafol")
        Columns.Add("Status_Taahol_TbTakafol")

        ' Status is never read from a source table; every branch of _GetSqlCommand emits the
        ' constant 0 under this name.
        Columns.Add("Status")

    End Sub

    ''' <summary>
    ''' Mutable holder with public fields, one per table column plus paging and selection values.
    ''' Numeric fields start at 0 and text fields at empty string, except _StatusWife_TbPrs, whose
    ''' Integer initializer is converted to the text "0".
    ''' </summary>
    Public Class InfoTable
        Public _CMeli As String = String.Empty
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Id_TbPrs As Long = 0
        Public _Jensiat As Integer = 0
        Public _Status_Taahol As Integer = 0
        Public _StatusWife_TbPrs As String = 0
        Public _RegionShahrdari_TbPrs As Integer = 0
        Public _Isar As Integer = 0
        Public _SnDaftarKol As String = String.Empty
        Public _Adress As String = String.Empty
        Public _kPosti As String = String.Empty
        Public _Mob As String = String.Empty
        Public _Tel As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _Cshobe As String = String.Empty
        Public _Nshobe As String = String.Empty
        Public _InsuranceOmr_TbPrs As String = String.Empty
        Public _Dt_Ejra As String = String.Empty
        ''' <summary>
        ''' _Start, _End and _Selection are not mapped to any column of the table or to any item of
        ''' the select list.
        ''' </summary>
        Public _Start As Long = 0
        Public _End As Long = 0
        Public _Selection As ClsGlobal._Selection_Log = ClsGlobal._Selection_Log._None

        Public _Name_TbTakafol As String = String.Empty
        Public _Family_TbTakafol As String = String.Empty
        Public _NFather_TbTakafol As String = String.Empty
        Public _Code_TbTakafol As String = String.Empty
        Public _DtBorn_TbTakafol As String = String.Empty
        Public _Nesbat_TbTakafol As Integer = 0
        Public _Jensiat_TbTakafol As Integer = 0
        Public _OccupationState_TbTakafol As Integer = 0
        Public _Status_Taahol_TbTakafol As Integer = 0
    End Class
    ''' <summary>
    ''' With _only_Header True, the method reads plain-named columns and adds Name_Mantaghe and C1
    ''' to C10, none of which is a column of this DataTable. Otherwise it reads numbered Col columns
    ''' aliased back to the table's names. For Network and Local_SqlExperss it routes each one
    ''' through ClsGlobal._GetString_DecryptByPassPhrase; for any other database type it uses bare
    ''' aliases.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _only_Header As Boolean = False) As String
        Dim _CmdText As String = String.Empty
        If _only_Header Then
            _CmdText += "Tb22.CMeli"
            _CmdText += ",Tb22.Code"
            _CmdText += ",Tb22.Name"
            _CmdText += ",Tb22.Family"
            _CmdText += ",Tb22.ID_TbPrs"
            _CmdText += ",Tb22.Jensiat"
            _CmdText += ",Tb22.Status_Taahol"
            _CmdText += ",Tb22.StatusWife_TbPrs"
            _CmdText += ",Tb22.RegionShahrdari_TbPrs"
            _CmdText += ",Tb22.Isar"
            _CmdText += ",Tb22.SnDaftarKol"
            _CmdText += ",Tb22.Address"
            _CmdText += ",Tb22.kPosti"
            _CmdText += ",Tb22.Mob"
            _CmdText += ",Tb22.Tel"
            _CmdText += ",Tb22.ShHesab"
            _CmdText += ",Tb22.Cshobe"
            _CmdText += ",Tb22.Nshobe"
            _CmdText += ",Tb22.InsuranceOmr_TbPrs"
            _CmdText += ",Tb22.Dt_Ejra"
            ' Embeds the current region's name as a constant text column. Two fixed phrases are
            ' stripped from the text that ClsGlobal.GetString_Manategh returns, then every single
            ' quote is doubled so the name stays inside the SQL literal; for example, A'B becomes
            ' A''B.
            _CmdText += " , '" + ClsGlobal.GetString_Manategh(ClsGlobal._CurrentMantaghe).Replace("مدیریت آموزش و پرورش ", "").Replace(" شهر تهران", "").Replace("'", "''") + "' as Name_Mantaghe"
            _CmdText += ",Tb02.Name_TbTakafol"
            _CmdText += ",Tb02.Family_TbTakafol"
            _CmdText += ",Tb02.NFather_TbTakafol"
            ' Splits Code_TbTakafol into ten one-character columns counted from the right end:
            ' item i starts at len - (10 - i). For a ten-character code, C1 is its first character
            ' and C10 its last, and i = 7 starts at len - 3, which is character 7. A NULL code
            ' makes SUBSTRING NULL, and COALESCE then gives '0'.
            For _i As Integer = 1 To 10
                _CmdText += ", COALESCE(SUBSTRING(Tb02.Code_TbTakafol"
                _CmdText += ", len(Tb02.Code_TbTakafol) - " + CStr(10 - _i)
                _CmdText += ",1),'0') as C" + CStr(_i)
            Next
            ' The full code is returned as well, after its ten single-character pieces.
            _CmdText += ",Tb02.Code_TbTakafol"
            _CmdText += ",Tb02.DtBorn_TbTakafol"
            _CmdText += ",Tb02.Nesbat_TbTakafol"
            _CmdText += ",Tb02.Jensiat_TbTakafol"
            _CmdText += ",Tb02.OccupationState_TbTakafol"
            _CmdText += ",Tb02.Status_Taahol_TbTakafol"
            _CmdText += ", 0 as Status"

        ElseIf ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _CmdText += ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col135", "Code", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col136", "Name", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col137", "Family", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' ID_TbPrs is the only column in this branch that bypasses the helper and is aliased
            ' directly.
            _CmdText += ",Tb22.Col170 as ID_TbPrs"
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col144", "Jensiat", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col888", "Status_Taahol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col891", "StatusWife_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col889", "RegionShahrdari_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col147", "Isar", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col454", "SnDaftarKol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col164", "Address", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col167", "kPosti", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col166", "Mob", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col165", "Tel", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col161", "ShHesab", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col163", "Cshobe", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col162", "Nshobe", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col890", "InsuranceOmr_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb22.Col892", "Dt_Ejra", ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col030", "Name_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col016", "Family_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col017", "NFather_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col018", "Code_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col019", "DtBorn_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col020", "Nesbat_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col021", "Jensiat_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col022", "OccupationState_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += "," + ClsGlobal._GetString_DecryptByPassPhrase("Tb02.Col023", "Status_Taahol_TbTakafol", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _CmdText += ", 0 as Status"

        Else

            ' Any other database type reads the same numbered columns, in the same order, and
            ' aliases each one straight to the table's column name.
            _CmdText += "Tb22.Col139 as CMeli"
            _CmdText += ",Tb22.Col135 as Code"
            _CmdText += ",Tb22.Col136 as Name"
            _CmdText += ",Tb22.Col137 as Family"
            _CmdText += ",Tb22.Col170 as ID_TbPrs"
            _CmdText += ",Tb22.Col144 as Jensiat"
            _CmdText += ",Tb22.Col888 as Status_Taahol"
            _CmdText += ",Tb22.Col891 as StatusWife_TbPrs"
            _CmdText += ",Tb22.Col889 as RegionShahrdari_TbPrs"
            _CmdText += ",Tb22.Col147 as Isar"

            _CmdText += ",Tb22.Col454 as SnDaftarKol"
            _CmdText += ",Tb22.Col164 as Address"
            _CmdText += ",Tb22.Col167 as kPosti"
            _CmdText += ",Tb22.Col166 as Mob"
            _CmdText += ",Tb22.Col165 as Tel"
            _CmdText += ",Tb22.Col161 as ShHesab"
            _CmdText += ",Tb22.Col163 as Cshobe"
            _CmdText += ",Tb22.Col162 as Nshobe"

            _CmdText += ",Tb22.Col890 as InsuranceOmr_TbPrs"
            _CmdText += ",Tb22.Col892 as Dt_Ejra"

            _CmdText += ",Tb02.Col030 as Name_TbTakafol"
            _CmdText += ",Tb02.Col016 as Family_TbTakafol"
            _CmdText += ",Tb02.Col017 as NFather_TbTakafol"
            _CmdText += ",Tb02.Col018 as Code_TbTakafol"
            _CmdText += ",Tb02.Col019 as DtBorn_TbTakafol"
            _CmdText += ",Tb02.Col020 as Nesbat_TbTakafol"
            _CmdText += ",Tb02.Col021 as Jensiat_TbTakafol"
            _CmdText += ",Tb02.Col022 as OccupationState_TbTakafol"
            _CmdText += ",Tb02.Col023 as Status_Taahol_TbTakafol"
            _CmdText += ", 0 as Status"
        End If

        Return _CmdText

    End Function


End Class
