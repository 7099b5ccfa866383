''' <summary>
''' Defines a DataTable named Tb58 with typed columns that have default values, and builds one of
''' three select lists over the same source. A header list reads named Tb58 and TbParameter columns;
''' the other list reads numbered Tb58 columns, decrypting them inside SQL Server for some database
''' types and reading them unchanged for the rest. Both non-header forms also turn the start and end
''' date strings into yyyymmdd numbers and add two share columns into Majmo. The nested infoTable
''' carries only the IDs and the date strings.
''' </summary>
Public Class ClsTbFiBedehiKosor_EstesnaeiView
    Inherits Data.DataTable

#Region "Defult "
    ''' <summary>
    ''' Used as TableName, and matches the Tb58 alias in every branch of _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb58"
    Public Const _TablesName_TbParameter As String = "TbParameter"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TbFiBedehiKosor As String = "ID_TbFiBedehiKosor"
    Public Const _ID_DateStart As String = "ID_DateStart"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _ID_TbdBedehiKosor As String = "ID_TbdBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _Sahm_Karfarma As String = "Sahm_Karfarma"
    Public Const _Per As String = "Per"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _Mabna As String = "Mabna"
    Public Const _Majmo As String = "Majmo"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _DtStart_TbParameter As String = "DtStart_TbParameter"
    Public Const _DtEnd_TbParameter As String = "DtEnd_TbParameter"
    Public Const _Type As String = "Type"
    ''' <summary>
    ''' Most columns here get a type and a DefaultValue, so a new row holds String.Empty or 0
    ''' instead of DBNull. The first three ID columns are added by name only, so they are untyped
    ''' String columns with no default.
    ''' </summary>
    Public Sub New()
        Me.TableName = _TablesName
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TbFiBedehiKosor)
        Me.Columns.Add(_ID_DateStart)

        Me.Columns.Add(_DtStart, GetType(String))
        Me.Columns.Item(_DtStart).DefaultValue = String.Empty

        Me.Columns.Add(_DtEnd, GetType(String))
        Me.Columns.Item(_DtEnd).DefaultValue = String.Empty

        Me.Columns.Add(_Mabna, GetType(Int64))
        Me.Columns.Item(_Mabna).DefaultValue = 0

        Me.Columns.Add(_Per, GetType(Double))
        Me.Columns.Item(_Per).DefaultValue = 0

        Me.Columns.Add(_Sahm_Mostakhdem, GetType(Int64))
        Me.Columns.Item(_Sahm_Mostakhdem).DefaultValue = 0

        Me.Columns.Add(_TedadGhest, GetType(Int64))
        Me.Columns.Item(_TedadGhest).DefaultValue = 0

        Me.Columns.Add(_Sahm_Karfarma, GetType(Int64))
        Me.Columns.Item(_Sahm_Karfarma).DefaultValue = 0

        Me.Columns.Add(_Majmo, GetType(Int64))
        Me.Columns.Item(_Majmo).DefaultValue = 0

        ' Nerkh is added by a literal name with no constant, so renaming it means changing this
        ' line and every place that reads it.
        Me.Columns.Add("Nerkh", GetType(Double))
        Me.Columns.Item("Nerkh").DefaultValue = 0

        Me.Columns.Add(_Type, GetType(Integer))
        Me.Columns.Item(_Type).DefaultValue = 0

        ' This column is typed Int64 but has no DefaultValue, so new rows hold DBNull here until a
        ' value is assigned.
        Me.Columns.Add(_ID_TbHokms, GetType(Int64))
    End Sub
    ''' <summary>
    ''' _Header chooses the list. True reads named columns of Tb58 and TbParameter, so the caller's
    ''' FROM must include both tables. False reads the numbered Tb58 columns, encrypted or not
    ''' according to ClsGlobal._Current_DataBase.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Header As Boolean) As String
        Dim st As String = String.Empty
        If _Header Then
            st &= "Tb58.ID_TbHBedehiKosor,"
            st &= "Tb58.ID_TbHokms,"
            st &= "Tb58.ID_TbFiBedehiKosor,"
            st &= "TbParameter.ID_DateStart,"
            ' Coalesce prefers the Tb58 date and falls back to the TbParameter date only when the
            ' Tb58 value is NULL.
            st &= "Coalesce(Tb58.DtStart,TbParameter.DtStart)DtStart,"
            st &= "Coalesce(Tb58.DtEnd,TbParameter.DtEnd)DtEnd,"
            ' NULL amounts come back as '0', so the typed columns of this table receive a value
            ' rather than DBNull.
            st &= "Coalesce(Tb58.Mabna,'0') as Mabna,"
            st &= "Coalesce(Tb58.Per,'0') as Per,"
            st &= "Coalesce(Tb58.Sahm_Mostakhdem,'0') as Sahm_Mostakhdem,"
            st &= "Coalesce(Tb58.TedadGhest,'0') as TedadGhest,"
            st &= "Coalesce(Tb58.FiGhest,'0') as FiGhest,"
            st &= "Coalesce(Tb58.Sahm_Karfarma,'0') as Sahm_Karfarma,"
            st &= "Coalesce(Tb58.Majmo,'0') as Majmo"
        Else
            ' Only Network and Local_SqlExperss databases take the DecryptByPassPhrase branch;
            ' every other database type reads the same columns with no conversion.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' DecryptByPassPhrase returns varbinary, so each value is converted to
                ' nvarchar(MAX) to come back as text; a value that cannot be decrypted comes back
                ' as NULL.
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col618)) as ID_TbHBedehiKosor,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col2288)) as ID_TbdBedehiKosor,"
                st &= "Tb58.Col619 as ID_TbFiBedehiKosor,"
                ' The date string is split by position (year at 1-4, month at 6-7, day at 9-10)
                ' and combined into one number. A NULL date uses the fallback '1300/01/01', which
                ' gives 1300*10000 + 1*100 + 1 = 13000101, so dates can be compared as plain
                ' numbers. A string that is not in this fixed layout makes the numeric convert
                ' fail.
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col624)),'1300/01/01'),1,4))*10000+"
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col624)),'1300/01/01'),6,2))*100+"
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col624)),'1300/01/01'),9,2)) as DtStart_TbParameter,"
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col626)),'1300/01/01'),1,4))*10000+"
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col626)),'1300/01/01'),6,2))*100+"
                st &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col626)),'1300/01/01'),9,2)) as DtEnd_TbParameter,"
                ' DtStart and DtEnd are also returned as the raw strings, next to their numeric
                ' forms.
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col624)) as DtStart,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col626)) as DtEnd,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col625)) as Mabna,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col623)) as Per,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col620)) as Sahm_Mostakhdem,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col622)) as TedadGhest,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col621)) as FiGhest,"
                st &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col1078)) as Sahm_Karfarma,"
                ' Majmo decrypts the Sahm_Mostakhdem and Sahm_Karfarma columns again and adds them
                ' as numeric(18,0). If either value is NULL the sum is NULL, and text that is not
                ' an integer makes the conversion fail.
                st &= "convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col620))) + "
                st &= "convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb58.Col1078))) as Majmo"

            Else
                ' Uses the same aliases as the encrypted branch but reads the columns directly, so
                ' callers can handle either list in the same way.
                st &= "Tb58.Col618 as ID_TbHBedehiKosor,"
                st &= "Tb58.Col2288 as ID_TbdBedehiKosor,"
                st &= "Tb58.Col619 as ID_TbFiBedehiKosor,"
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col624,'1300/01/01'),1,4))*10000 + "
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col624,'1300/01/01'),6,2))*100 + "
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col624,'1300/01/01'),9,2)) as DtStart_TbParameter,"
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col626,'1300/01/01'),1,4))*10000 + "
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col626,'1300/01/01'),6,2))*100 + "
                st &= "convert(numeric(18,0),substring(coalesce(Tb58.Col626,'1300/01/01'),9,2)) as DtEnd_TbParameter,"
                st &= "Tb58.Col624 as DtStart,"
                st &= "Tb58.Col626 as DtEnd,"
                st &= "Tb58.Col625 as Mabna,"
                st &= "Tb58.Col623 as Per,"
                st &= "Tb58.Col620 as Sahm_Mostakhdem,"
                st &= "Tb58.Col622 as TedadGhest,"
                st &= "Tb58.Col621 as FiGhest,"
                st &= "Tb58.Col1078 as Sahm_Karfarma,"
                ' Here the two columns are added without conversion, so how + behaves depends on
                ' their stored SQL types.
                st &= "Tb58.Col620 + "
                st &= "Tb58.Col1078 as Majmo"
            End If
        End If
        Return st
    End Function
#End Region
    ''' <summary>
    ''' Holds the IDs and the start and end date strings of one row; the date fields are named
    ''' _Start_Date and _End_Date, not DtStart and DtEnd like the columns.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHBedehiKosor As Int64 = 0
        Public _ID_TbFiBedehiKosor As Int64 = 0
        Public _ID_TbHokms As Int64 = 0
        Public _Start_Date As String = String.Empty
        Public _End_Date As String = String.Empty
    End Class

End Class
