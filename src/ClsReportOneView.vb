''' <summary>
''' Defines two read models as DataTable subclasses. Each pairs a column layout with a SQL
''' select-list builder whose aliases reuse the same name constants, so rows fetched with that list
''' line up with the table's columns. ClsReportOneView lays out a wide report row drawn from Tb32,
''' Tb22, Tb34 and Tb31. ClsTbDBedehiKosor_EstesnaeiView lays out Tb31 rows, with TbParameter
''' fallbacks in one mode. The builders return only the comma-separated column list, with no SELECT
''' keyword, FROM clause or trailing comma, so the caller supplies the rest of the statement and the
''' joins. Each class also nests an infoTable that holds one row as typed public fields plus a
''' Selection marker.
''' </summary>
Public Class ClsReportOneView
    Inherits DataTable

#Region "Table"
    ''' <summary>
    ''' The constructor builds the schema, so each new instance starts with the same named columns
    ''' and no rows. Columns.Add with only a name creates string-typed columns, so values arrive as
    ''' text whatever their source type. The order here differs from the select list in
    ''' _GetSqlCommand, so anything copying values in must go by column name rather than position.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Code that looks this table up by name inside a DataSet must use _TablesName, since that
        ' is the name set here.
        Me.TableName = _TablesName

        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TBPrs)
        Columns.Add(_DtSodor_HBedehiKosor)
        Columns.Add(_Sahm_Mostakhdem_H)
        Columns.Add(_ID_TbHokms)
        Columns.Add(_Mabna)
        Columns.Add(_ID_Log_TbHBedehiKosor)
        Columns.Add(_Sahm_Mostakhdem)
        Columns.Add(_sal)
        Columns.Add(_mah)
        Columns.Add(_roz)
        Columns.Add(_Type_Bedhi)
        Columns.Add(_Sn_HBedehiKosor)
        Columns.Add(_Dt_HBedehiKosor)
        Columns.Add(_TedadGhest)
        Columns.Add(_FiGhest)
        Columns.Add(_Status)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_Code)
        Columns.Add(_NFather)
        Columns.Add(_CMeli)
        Columns.Add(_ShMostakhdem)
        Columns.Add(_ShSh)
        Columns.Add(_MSodor)
        Columns.Add(_DtBorn)
        Columns.Add(_TypeEstekhdam)
        Columns.Add(_DtEjra)
        Columns.Add(_DtSodor)
        Columns.Add(_SnHokm)
        Columns.Add(_Madrak)
        Columns.Add(_Reshte_Madrak)
        Columns.Add(_Goroh)
        Columns.Add(_Post)
        Columns.Add(_RASTEH)
        Columns.Add(_Reshteh_Shoghli)
        Columns.Add(_Rotbe)
        Columns.Add(_Maghta)
        Columns.Add(_ID_TbDBedehiKosor)
        Columns.Add(_DtStart)
        Columns.Add(_DtEnd)
        Columns.Add(_Sharhe)
        Columns.Add(_sal_TbDBedehiKosor)
        Columns.Add(_mah_TbDBedehiKosor)
        Columns.Add(_roz_TbDBedehiKosor)
        Columns.Add(_Type)
        Columns.Add(_Dt_Register)
        Columns.Add(_ID_Log_TbDBedehiKosor)
        Columns.Add(_Sn_Govahi)
        Columns.Add(_Dt_Sodor_Govahi)
    End Sub
    ''' <summary>
    ''' Each constant's value serves both as the DataTable column name and, where it appears in
    ''' _GetSqlCommand, as the SQL alias, so renaming only one side breaks the match.
    ''' </summary>
    Public Const _TablesName As String = "TbHBedehiKosorView"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _Mabna As String = "Mabna"
    Public Const _ID_Log_TbHBedehiKosor As String = "ID_Log_TbHBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _Sahm_Mostakhdem_H As String = "Sahm_Mostakhdem_H"
    Public Const _sal As String = "sal"
    Public Const _mah As String = "mah"
    Public Const _roz As String = "roz"
    Public Const _Type_Bedhi As String = "Type_Bedhi"
    Public Const _Sn_HBedehiKosor As String = "Sn_HBedehiKosor"
    Public Const _Dt_HBedehiKosor As String = "Dt_HBedehiKosor"
    Public Const _DtSodor_HBedehiKosor As String = "DtSodor_HBedehiKosor"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _Status As String = "Status"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _SnHokm As String = "SnHokm"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"
    Public Const _Goroh As String = "Goroh"
    Public Const _Post As String = "Post"
    Public Const _RASTEH As String = "RASTEH"
    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli"
    ''' <summary>
    ''' This is the one column constant whose value differs from its identifier: it is RotbeShoghli,
    ''' matching the alias given to Tb34.Col335 below.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Maghta As String = "Maghta"
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Sharhe As String = "Sharhe"
    Public Const _sal_TbDBedehiKosor As String = "sal_TbDBedehiKosor"
    Public Const _mah_TbDBedehiKosor As String = "mah_TbDBedehiKosor"
    Public Const _roz_TbDBedehiKosor As String = "roz_TbDBedehiKosor"
    Public Const _Type As String = "Type"
    Public Const _Dt_Register As String = "Dt_Register"
    Public Const _Col As String = "Col"
    Public Const _ID_Log_TbDBedehiKosor As String = "ID_Log_TbDBedehiKosor"
    Public Const _Sn_Govahi As String = "Sn_Govahi"
    Public Const _Dt_Sodor_Govahi As String = "Dt_Sodor_Govahi"


    ''' <summary>
    ''' Returns a fixed select list that maps numbered source columns of the aliased tables Tb32,
    ''' Tb22, Tb34 and Tb31 to readable aliases. The caller must prefix SELECT and append a FROM
    ''' clause that defines all four aliases and their joins, or the statement fails. Nothing here
    ''' depends on runtime state or is decrypted, unlike the non-header branch of the other class's
    ''' builder.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim Sql As String = String.Empty
        Sql &= "Tb32.Col304 as ID_TbHBedehiKosor,"
        Sql &= "Tb32.Col305 as ID_TBPrs,"
        Sql &= "Tb32.Col306 as Sn_HBedehiKosor,"
        Sql &= "Tb32.Col308 as DtSodor_HBedehiKosor,"
        Sql &= "Tb32.Col307 as Dt_HBedehiKosor,"
        Sql &= "Tb32.Col309 as ID_TbHokms,"
        Sql &= "Tb32.Col310 as Mabna,"
        Sql &= "Tb32.Col311 as ID_Log_TbHBedehiKosor,"
        Sql &= "Tb32.Col312 as Sahm_Mostakhdem,"
        Sql &= "Tb32.Col613 as Sahm_Mostakhdem_H,"
        Sql &= "Tb32.Col313 as sal,"
        Sql &= "Tb32.Col314 as mah,"
        Sql &= "Tb32.Col315 as roz,"
        Sql &= "Tb32.Col316 as Type_Bedhi,"
        Sql &= "Tb32.Col612 as Status,"
        Sql &= "Tb22.Col136 as Name,"
        Sql &= "Tb22.Col137 as Family,"
        Sql &= "Tb22.Col138 as NFather,"
        Sql &= "Tb22.Col135 as Code,"
        Sql &= "Tb22.Col139 as CMeli,"
        Sql &= "Tb22.Col168 as ShMostakhdem,"
        Sql &= "Tb22.Col140 as ShSh,"
        Sql &= "Tb22.Col143 as MSodor,"
        Sql &= "Tb22.Col142 as DtBorn,"
        Sql &= "Tb22.Col178 as TypeEstekhdam,"
        Sql &= "Tb34.Col332 as DtEjra,"
        Sql &= "Tb34.Col333 as DtSodor,"
        Sql &= "Tb34.Col349 as SnHokm,"
        Sql &= "Tb34.Col334 as Goroh,"
        Sql &= "Tb34.Col335 as RotbeShoghli,"
        Sql &= "Tb34.Col340 as RASTEH,"
        Sql &= "Tb34.Col341 as Reshteh_Shoghli,"
        Sql &= "Tb34.Col338 as Reshte_Madrak,"
        Sql &= "Tb34.Col337 as Madrak,"
        Sql &= "Tb34.Col336 as Post,"
        Sql &= "Tb34.Col339 as Maghta,"
        Sql &= "Tb31.Col294 as ID_TbDBedehiKosor,"
        Sql &= "Tb31.Col296 as DtStart,"
        Sql &= "Tb31.Col297 as DtEnd,"
        Sql &= "Tb31.Col298 as Sharhe,"
        Sql &= "Tb31.Col299 as sal_TbDBedehiKosor,"
        Sql &= "Tb31.Col300 as mah_TbDBedehiKosor,"
        Sql &= "Tb31.Col301 as roz_TbDBedehiKosor,"
        Sql &= "Tb31.Col302 as Type,"
        Sql &= "Tb31.Col627 as Dt_Register,"
        Sql &= "Tb31.Col303 as ID_Log_TbDBedehiKosor,"
        Sql &= "Tb31.Col530 as Sn_Govahi,"
        ' The last item has no trailing comma, so the returned text can be followed directly by a
        ' FROM clause.
        Sql &= "Tb31.Col531 as Dt_Sodor_Govahi"

        Return Sql

    End Function

    ''' <summary>
    ''' Holds one report row as typed fields for code that works with single records instead of
    ''' DataRows. Numeric fields default to 0 and text fields to the empty string, so an unset field
    ''' never reads as Nothing. The field types are Long, Integer or String, while the DataTable
    ''' columns are strings, so copying between the two needs conversion.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_TbHokms As Integer = 0
        Public _Mabna As Long = 0
        Public _ID_Log_TbHBedehiKosor As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0
        Public _Type_Bedhi As Integer = 0
        Public _Sn_HBedehiKosor As String = String.Empty
        Public _Dt_HBedehiKosor As String = String.Empty
        Public _DtSodor_HBedehiKosor As String = String.Empty
        Public _TedadGhest As Integer = 0
        Public _FiGhest As Long = 0
        Public _Status As Long = 0
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Code As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _TypeEstekhdam As Integer
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _SnHokm As String = String.Empty
        Public _Madrak As Integer = 0
        Public _Reshte_Madrak As String = String.Empty
        Public _Goroh As Integer = 0
        Public _Post As Integer = 0
        Public _RASTEH As Integer = 0
        Public _Reshteh_Shoghli As Integer = 0
        Public _Rotbe As Integer = 0
        Public _ID_TbDBedehiKosor As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Sharhe As String = String.Empty
        Public _sal_TbDBedehiKosor As Integer = 0
        Public _mah_TbDBedehiKosor As Integer = 0
        Public _roz_TbDBedehiKosor As Integer = 0
        Public _Type As Integer = 0
        Public _Dt_Register As String = String.Empty
        Public _ID_Log_TbDBedehiKosor As Long = 0
        Public _Sn_Govahi As String = String.Empty
        Public _Dt_Sodor_Govahi As String = String.Empty

        ''' <summary>
        ''' Defaults to None until the caller marks the record.
        ''' </summary>
        Public _Selection As Selection = Selection.None

    End Class

    ''' <summary>
    ''' Because it is nested in ClsReportOneView, this is a different type from the Selection enum
    ''' in ClsTbDBedehiKosor_EstesnaeiView, even though both begin with the same three members.
    ''' </summary>
    Enum Selection
        None
        Logged
        NotLogged
    End Enum


#End Region

End Class

#Region "Class Model"

''' <summary>
''' The table name Tb31 matches the alias that both select-list modes read from.
''' </summary>
Public Class ClsTbDBedehiKosor_EstesnaeiView
    Inherits DataTable

#Region "Table"
    ''' <summary>
    ''' Only ten columns are created. The select lists also produce DtStart_TbParameter,
    ''' DtEnd_TbParameter, Sn_Govahi and Dt_Sodor_Govahi, plus ID_DateStart in header mode, and none
    ''' of these gets a column here.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.TableName = _TablesName

        Columns.Add(_ID_TbHBedehiKosor)
        Columns.Add(_ID_TbHokms)
        Columns.Add(_ID_TbDBedehiKosor)
        Columns.Add(_DtEnd)
        Columns.Add(_DtStart)
        Columns.Add(_sal_TbDBedehiKosor)
        Columns.Add(_mah_TbDBedehiKosor)
        Columns.Add(_roz_TbDBedehiKosor)
        Columns.Add(_Type)
        Columns.Add(_For_TypeBedehi_TbDBedehiKosor)

    End Sub
    Public Const _TablesName As String = "Tb31"
    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _sal_TbDBedehiKosor As String = "sal_TbDBedehiKosor"
    Public Const _mah_TbDBedehiKosor As String = "mah_TbDBedehiKosor"
    Public Const _roz_TbDBedehiKosor As String = "roz_TbDBedehiKosor"
    Public Const _Type As String = "Type"
    Public Const _For_TypeBedehi_TbDBedehiKosor As String = "For_TypeBedehi_TbDBedehiKosor"

    ''' <summary>
    ''' In header mode, TbParameter must be the alias of the joined parameter table.
    ''' DtStart_TbParameter and DtEnd_TbParameter are the aliases of the numeric dates built in the
    ''' non-header branch.
    ''' </summary>
    Public Const _TablesName_TbParameter As String = "TbParameter"
    Public Const _ID_DateStart As String = "ID_DateStart"
    Public Const _DtStart_TbParameter As String = "DtStart_TbParameter"
    Public Const _DtEnd_TbParameter As String = "DtEnd_TbParameter"


    ''' <summary>
    ''' _Header chooses between two shapes of the same row. True reads Tb31 and TbParameter by their
    ''' named columns and fills gaps with defaults. False reads Tb31's numbered storage columns and
    ''' decrypts them when the current database type is Network or Local_SqlExperss. As with the
    ''' other builder, only the column list is returned, and the caller supplies SELECT, FROM and
    ''' any join to TbParameter.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Header As Boolean) As String

        Dim Sql As String = String.Empty

        If _Header = True Then

            Sql &= "Tb31.ID_TbHBedehiKosor,"
            Sql &= "Tb31.ID_TbHokms,"
            Sql &= "Tb31.ID_TbDBedehiKosor,"
            Sql &= "TbParameter.ID_DateStart,"
            ' Coalesce picks its first non-null argument, so a row's own start and end dates win,
            ' and TbParameter's dates are used only when the Tb31 value is null. The alias follows
            ' the closing parenthesis without AS, which SQL accepts.
            Sql &= "Coalesce(Tb31.DtStart,TbParameter.DtStart)DtStart,"
            Sql &= "Coalesce(Tb31.DtEnd,TbParameter.DtEnd)DtEnd,"
            ' Missing year, month and day counts come back as 0 rather than null.
            Sql &= "Coalesce(Tb31.sal_TbDBedehiKosor,0) as sal_TbDBedehiKosor,"
            Sql &= "Coalesce(Tb31.mah_TbDBedehiKosor,0) as mah_TbDBedehiKosor,"
            Sql &= "Coalesce(Tb31.roz_TbDBedehiKosor,0) as roz_TbDBedehiKosor,"
            ' Type falls back in three steps: Tb31 first, then TbParameter, then 0.
            Sql &= "Coalesce(Tb31.Type,TbParameter.Type,0) as Type,"
            ' The integer 3 is concatenated into the text, producing Coalesce(...,3), so a row
            ' with no value is reported with type 3.
            Sql &= "Coalesce(Tb31.For_TypeBedehi_TbDBedehiKosor," & 3 & ") as For_TypeBedehi_TbDBedehiKosor,"
            ' Sn_Govahi defaults to the text '0', and Dt_Sodor_Govahi defaults to '1300/01/01',
            ' the same placeholder date the other branch uses for null dates.
            Sql &= "Coalesce(Tb31.Sn_Govahi,'0') as Sn_Govahi,"
            Sql &= "Coalesce(Tb31.Dt_Sodor_Govahi,'1300/01/01') as Dt_Sodor_Govahi"


        Else


            ' For Network and Local_SqlExperss, each numbered column except Col294 is read through
            ' SQL Server's DecryptByPassPhrase, using the pass phrase from ClsDataBase._Keys, and
            ' converted to nvarchar(MAX). Any other database type reads the same columns as
            ' stored. The returned text therefore reflects ClsGlobal._Current_DataBase and
            ' ClsDataBase._Keys at the moment of the call.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) as ID_TbHBedehiKosor,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col2289)) as ID_TbHokms,"
                ' Col294 is read as is in both branches.
                Sql &= "Tb31.Col294 as ID_TbDBedehiKosor,"
                ' Packs the yyyy/mm/dd text of Col296 into a yyyymmdd number by taking characters
                ' 1-4 times 10000, characters 6-7 times 100, and characters 9-10, so dates compare
                ' correctly as numbers. A null becomes '1300/01/01', which gives 1300*10000 +
                ' 1*100 + 1 = 13000101. Text not in this fixed-position form makes the conversion
                ' fail or yields a wrong number.
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col296)),'1300/01/01'),1,4))*10000+"
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col296)),'1300/01/01'),6,2))*100+"
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col296)),'1300/01/01'),9,2)) as DtStart_TbParameter,"
                ' Applies the same packing to the end date in Col297, giving DtEnd_TbParameter.
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col297)),'1300/01/01'),1,4))*10000+"
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col297)),'1300/01/01'),6,2))*100+"
                Sql &= "convert(numeric(18,0),substring(coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col297)),'1300/01/01'),9,2)) as DtEnd_TbParameter,"
                ' The text forms of the dates are returned as well, and unlike the numeric forms
                ' they get no placeholder, so a null date stays null here.
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col296)) as DtStart,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col297)) as DtEnd,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col299)) as sal_TbDBedehiKosor,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col300)) as mah_TbDBedehiKosor,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col301)) as roz_TbDBedehiKosor,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col302)) as Type,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col2287)) as For_TypeBedehi_TbDBedehiKosor,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col530)) as Sn_Govahi,"
                Sql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col531)) as Dt_Sodor_Govahi"

            Else


                ' Gives the same aliases and date arithmetic as the branch above, but reads the
                ' columns directly without decryption.
                Sql &= "Tb31.Col295 as ID_TbHBedehiKosor,"
                Sql &= "Tb31.Col2289 as ID_TbHokms,"
                Sql &= "Tb31.Col294 as ID_TbDBedehiKosor,"
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col296,'1300/01/01'),1,4))*10000 + "
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col296,'1300/01/01'),6,2))*100 + "
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col296,'1300/01/01'),9,2)) as DtStart_TbParameter,"
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col297,'1300/01/01'),1,4))*10000 + "
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col297,'1300/01/01'),6,2))*100 + "
                Sql &= "convert(numeric(18,0),substring(coalesce(Tb31.Col297,'1300/01/01'),9,2)) as DtEnd_TbParameter,"
                Sql &= "Tb31.Col296 as DtStart,"
                Sql &= "Tb31.Col297 as DtEnd,"
                Sql &= "Tb31.Col299 as sal_TbDBedehiKosor,"
                Sql &= "Tb31.Col300 as mah_TbDBedehiKosor,"
                Sql &= "Tb31.Col301 as roz_TbDBedehiKosor,"
                Sql &= "Tb31.Col302 as Type,"
                Sql &= "Tb31.Col2287 as For_TypeBedehi_TbDBedehiKosor,"
                Sql &= "Tb31.Col530 as Sn_Govahi,"
                Sql &= "Tb31.Col531 as Dt_Sodor_Govahi"
            End If
        End If

        Return Sql

    End Function


    ''' <summary>
    ''' Holds one Tb31 row as typed fields. Unlike the report infoTable, _Start_Date and _End_Date
    ''' have no initializer and stay Nothing until set. _ID_TbHokms is Long here, whereas it is
    ''' Integer in ClsReportOneView.infoTable.
    ''' </summary>
    Class infoTable

        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TbHokms As Long = 0
        Public _ID_TbDBedehiKosor As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Start_Date As String
        Public _End_Date As String
        Public _Dt_Register As String = String.Empty
        Public _sal_TbDBedehiKosor As Integer = 0
        Public _mah_TbDBedehiKosor As Integer = 0
        Public _roz_TbDBedehiKosor As Integer = 0
        Public _Type As Integer = 0
        Public _For_TypeBedehi_TbDBedehiKosor As Integer = 0
        Public _selection As Selection = Selection.None


    End Class

    ''' <summary>
    ''' Adds Sorted to the three states of the report class's enum. The _selection field starts as
    ''' None.
    ''' </summary>
    Enum Selection
        None
        Logged
        NotLogged
        Sorted
    End Enum

#End Region

End Class

#End Region
