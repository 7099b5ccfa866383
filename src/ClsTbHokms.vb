''' <summary>
''' Holds one database table as an in-memory DataTable whose columns use readable logical names, and
''' records which physical ColNNN column of the stored table each logical name stands for. The
''' constructor builds the schema through _BuildTable. _ColumnName translates a logical name into
''' its physical column, and four names the other way. _GetSqlCommand returns fixed comma-separated
''' column lists for inserts, copies and selects, some routed through a ClsGlobal helper. The nested
''' InfoTable carries one record as typed fields with _Update_ flags, and Selection enumerates
''' choice modes. A new column needs a constant pair, a Columns.Add call, a _ColumnName case and an
''' entry in every SQL list.
''' </summary>
Public Class ClsTbHokms
    Inherits DataTable

#Region " Declare "

#Region " Table "
    ''' <summary>
    ''' Used as the DataTable's name in _BuildTable and matches the "Tb34." prefix that every select
    ''' list of _GetSqlCommand hard-codes, so changing the value here alone leaves those strings on
    ''' the old name.
    ''' </summary>
    Public Const _TablesName As String = "Tb34"
#End Region

#Region " Columns "

    ''' <summary>
    ''' Logical names become the DataTable's column names, the aliases of the caption and decrypt
    ''' select lists, and the keys _ColumnName accepts. _Radif is the exception: _BuildTable adds no
    ''' column for it and _ColumnName has no case for it, so looking it up returns Nothing.
    ''' </summary>
    Public Const _Radif As String = "RaDIF"
    Public Const _DtEjra As String = "DtEjra"

    Public Const _DtSodor As String = "DtSodor"

    Public Const _Goroh As String = "Goroh"

    Public Const _Goroh_Past As String = "Goroh_Past"

    ''' <summary>
    ''' The constant is called _Rotbe but its text is "RotbeShoghli", and that text is what appears
    ''' as the DataTable column and the select alias; code that looks columns up by string must use
    ''' "RotbeShoghli".
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"

    Public Const _Post As String = "Post"

    Public Const _Madrak As String = "Madrak"

    Public Const _Reshte_Madrak As String = "Reshte_Madrak"

    Public Const _Maghta As String = "Maghta"

    Public Const _RASTEH As String = "RASTEH"

    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli"

    ''' <summary>
    ''' Sal, Mah and Roz are three separate columns, each later held as its own Integer in
    ''' InfoTable.
    ''' </summary>
    Public Const _Sal As String = "Sal"

    Public Const _Mah As String = "Mah"

    Public Const _Roz As String = "Roz"

    Public Const _TypeHokm As String = "TypeHokm"

    Public Const _Serial As String = "Serial"

    Public Const _State As String = "State"

    Public Const _Taahol As String = "Taahol"

    Public Const _SnHokm As String = "SnHokm"

    Public Const _SnPost As String = "SnPost"

    Public Const _TypeEstekhdam As String = "TypeEstekhdam"


    Public Const _Vahed As String = "Vahed"

    Public Const _Mantagheh As String = "Mantagheh"

    Public Const _Ostan As String = "Ostan"

    Public Const _TypeIsar As String = "TypeIsar"


    Public Const _HozorJebhe As String = "HozorJebhe"

    Public Const _JanbAZI As String = "JanbAZI"

    Public Const _Azaadegi As String = "Azaadegi"

    Public Const _olad As String = "olad"

    Public Const _Sharh As String = "Sharh"

    Public Const _GorohTashvighi As String = "GorohTashvighi"

    Public Const _GorohErfaghi As String = "GorohErfaghi"

    Public Const _ID_Edit As String = "ID_Edit"

    ''' <summary>
    ''' The record key: it maps to Col364, which the insert and copy lists leave out and every
    ''' select list places last.
    ''' </summary>
    Public Const _Id_TbHokms As String = "Id_TbHokms"

    Public Const _Id_TbPrs As String = "Id_TbPrs"

    Public Const _Zarib_Sanavati As String = "Zarib_Sanavati"

    ''' <summary>
    ''' Declared next to Zarib_Sanavati, but its physical column is Col989 and every SQL list places
    ''' it after GradePast, among the Col978 to Col990 group.
    ''' </summary>
    Public Const _Zarib_Sanavati_Basij As String = "Zarib_Sanavati_Basij"

    Public Const _Paye As String = "Paye"

    ''' <summary>
    ''' ID_TbUser, ID_TbHBedehiKosor and Id_TbHokms_Transfer are the three columns that the insert
    ''' lists write but the copy list skips.
    ''' </summary>
    Public Const _ID_TbUser As String = "ID_TbUser"

    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"

    Public Const _Id_TbHokms_Transfer As String = "Id_TbHokms_Transfer"

    Public Const _SalExp As String = "SalExp"
    Public Const _MahExp As String = "MahExp"
    Public Const _RozExp As String = "RozExp"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    Public Const _TabagheTashvighi As String = "TabagheTashvighi"
    Public Const _Grade As String = "Grade"
    Public Const _NesbatByIsargar As String = "NesbatByIsargar"
    Public Const _StatusIsargari As String = "StatusIsargari"
    Public Const _RotbePast As String = "RotbePast"
    Public Const _RotbeHerfeiPast As String = "RotbeHerfeiPast"
    Public Const _GradePast As String = "GradePast"
    Public Const _DtRegister As String = "DtRegister"
    Public Const _Rank As String = "Rank"
    Public Const _RankPast As String = "RankPast"
    Public Const _For_TypeBedehi As String = "For_TypeBedehi"
#End Region

#Region " col "

    ''' <summary>
    ''' Physical names, one per logical name above. Goroh_Past uses Col366, outside the run of its
    ''' neighbours, and the SQL lists put it right after Col334, following the logical order, not
    ''' the numeric one.
    ''' </summary>
    Public Const _Col_DtEjra As String = "Col332"

    Public Const _Col_DtSodor As String = "Col333"

    Public Const _Col_Goroh As String = "Col334"

    Public Const _Col_Goroh_Past As String = "Col366"

    Public Const _Col_Rotbe As String = "Col335"

    Public Const _Col_Post As String = "Col336"

    Public Const _Col_Madrak As String = "Col337"

    Public Const _Col_Reshte_Madrak As String = "Col338"

    Public Const _Col_Maghta As String = "Col339"

    Public Const _Col_RASTEH As String = "Col340"

    Public Const _Col_Reshteh_Shoghli As String = "Col341"

    Public Const _Col_Sal As String = "Col342"

    Public Const _Col_Mah As String = "Col343"

    Public Const _Col_Roz As String = "Col344"

    Public Const _Col_TypeHokm As String = "Col345"

    Public Const _Col_Serial As String = "Col346"

    Public Const _Col_State As String = "Col347"

    Public Const _Col_Taahol As String = "Col348"

    Public Const _Col_SnHokm As String = "Col349"

    Public Const _Col_SnPost As String = "Col350"

    Public Const _Col_TypeEstekhdam As String = "Col351"


    Public Const _Col_Vahed As String = "Col352"

    Public Const _Col_Mantagheh As String = "Col353"

    Public Const _Col_Ostan As String = "Col354"

    Public Const _Col_TypeIsar As String = "Col355"


    Public Const _Col_HozorJebhe As String = "Col356"

    Public Const _Col_JanbAZI As String = "Col357"

    Public Const _Col_Azaadegi As String = "Col358"

    Public Const _Col_olad As String = "Col359"

    Public Const _Col_Sharh As String = "Col360"

    Public Const _Col_GorohTashvighi As String = "Col361"

    Public Const _Col_GorohErfaghi As String = "Col362"


    ''' <summary>
    ''' ID_Edit (Col363) and Id_TbPrs (Col365) are written by inserts, while Id_TbHokms (Col364)
    ''' between them is not.
    ''' </summary>
    Public Const _Col_ID_Edit As String = "Col363"

    Public Const _Col_Id_TbHokms As String = "Col364"

    Public Const _Col_Id_TbPrs As String = "Col365"

    Public Const _Col_Zarib_Sanavati As String = "Col627"
    Public Const _Col_Paye As String = "Col827"
    Public Const _Col_ID_TbUser As String = "Col843"
    Public Const _Col_ID_TbHBedehiKosor As String = "Col845"
    Public Const _Col_Id_TbHokms_Transfer As String = "Col851"
    Public Const _Col_SalExp As String = "Col978"
    Public Const _Col_MahExp As String = "Col979"
    Public Const _Col_RozExp As String = "Col980"
    Public Const _Col_RotbeHerfei As String = "Col981"
    Public Const _Col_TabagheTashvighi As String = "Col982"
    Public Const _Col_Grade As String = "Col983"
    Public Const _Col_NesbatByIsargar As String = "Col984"

    Public Const _Col_StatusIsargari As String = "Col985"
    Public Const _Col_RotbePast As String = "Col986"
    Public Const _Col_RotbeHerfeiPast As String = "Col987"
    Public Const _Col_GradePast As String = "Col988"
    Public Const _Col_Zarib_Sanavati_Basij As String = "Col989"
    Public Const _Col_DtRegister As String = "Col990"
    ''' <summary>
    ''' Rank, RankPast and For_TypeBedehi sit on Col2145, Col2146 and Col2286; the physical numbers
    ''' are not consecutive, so no name can be computed from another.
    ''' </summary>
    Public Const _Col_Rank As String = "Col2145"
    Public Const _Col_RankPast As String = "Col2146"
    Public Const _Col_For_TypeBedehi As String = "Col2286"
#End Region

#End Region

#Region " Codes "

#Region " Builder Table "

    ''' <summary>
    ''' Construction always builds the columns, so a new instance is an empty table already shaped
    ''' to take rows by logical name.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Adds one column per logical name except _Radif. Columns.Add with only a name creates a
    ''' String-typed column, so ids, counts, coefficients and dates are all text here even where
    ''' InfoTable uses Integer, Int64 or Double. The method is public, but a second call on the same
    ''' instance fails at the first Add, because DataColumnCollection throws DuplicateNameException
    ''' for a name already present.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName

        ' Order here differs from the SQL lists: the three id columns come first, while the lists
        ' start with DtEjra and end with Id_TbHokms. Rows filled from a select must therefore be
        ' matched to this table by column name, not by ordinal.
        Columns.Add(_ID_Edit)

        Columns.Add(_Id_TbHokms)

        Columns.Add(_Id_TbPrs)

        Columns.Add(_DtEjra)
        Columns.Add(_DtSodor)

        Columns.Add(_Goroh)
        Columns.Add(_Goroh_Past)


        Columns.Add(_Rotbe)
        Columns.Add(_Post)

        Columns.Add(_Madrak)
        Columns.Add(_Reshte_Madrak)
        Columns.Add(_Maghta)
        Columns.Add(_RASTEH)
        Columns.Add(_Reshteh_Shoghli)

        Columns.Add(_Sal)
        Columns.Add(_Mah)
        Columns.Add(_Roz)


        Columns.Add(_TypeHokm)
        Columns.Add(_Serial)
        Columns.Add(_State)
        Columns.Add(_Taahol)

        Columns.Add(_SnHokm)
        Columns.Add(_SnPost)

        Columns.Add(_TypeEstekhdam)

        Columns.Add(_Vahed)
        Columns.Add(_Mantagheh)
        Columns.Add(_Ostan)
        Columns.Add(_TypeIsar)


        Columns.Add(_HozorJebhe)
        Columns.Add(_JanbAZI)
        Columns.Add(_Azaadegi)
        Columns.Add(_olad)
        Columns.Add(_Sharh)

        Columns.Add(_GorohTashvighi)
        Columns.Add(_GorohErfaghi)


        ' Zarib_Sanavati_Basij is added right after Zarib_Sanavati here, although in the SQL lists
        ' it follows GradePast, another reason to match by name.
        Columns.Add(_Zarib_Sanavati)
        Columns.Add(_Zarib_Sanavati_Basij)
        Columns.Add(_Paye)

        Columns.Add(_ID_TbUser)

        Columns.Add(_ID_TbHBedehiKosor)

        Columns.Add(_Id_TbHokms_Transfer)
        'forExp
        Columns.Add(_SalExp)
        Columns.Add(_MahExp)
        Columns.Add(_RozExp)
        Columns.Add(_RotbeHerfei)
        Columns.Add(_TabagheTashvighi)
        Columns.Add(_Grade)
        Columns.Add(_NesbatByIsargar)

        Columns.Add(_StatusIsargari)
        Columns.Add(_RotbePast)
        Columns.Add(_RotbeHerfeiPast)
        Columns.Add(_GradePast)

        ' These four close the schema; every SQL list ends with the same four before its trailing
        ' Id_TbHokms.
        Columns.Add(_DtRegister)
        Columns.Add(_Rank)
        Columns.Add(_RankPast)
        Columns.Add(_For_TypeBedehi)
    End Sub

#End Region

#Region " ColumnName "

    ''' <summary>
    ''' Maps a logical name to its physical column, e.g. "DtEjra" gives "Col332" and "RotbeShoghli"
    ''' gives "Col335". String cases compare under the file's Option Compare setting, binary by
    ''' default, so "dtejra" matches nothing. A name without a case, _Radif included, falls through
    ''' to Return Nothing; callers building SQL from the result need to check for Nothing first.
    ''' </summary>
    Public Shared Function _ColumnName(ByVal _str As String) As String
        Select Case _str

            Case _DtEjra    : Return _Col_DtEjra

            Case _DtSodor   : Return _Col_DtSodor

            Case _Goroh   : Return _Col_Goroh
            Case _Goroh_Past   : Return _Col_Goroh_Past


            Case _Rotbe   : Return _Col_Rotbe
            Case _Post   : Return _Col_Post

            Case _Madrak   : Return _Col_Madrak
            Case _Reshte_Madrak   : Return _Col_Reshte_Madrak
            Case _Maghta   : Return _Col_Maghta
            Case _RASTEH   : Return _Col_RASTEH
            Case _Reshteh_Shoghli   : Return _Col_Reshteh_Shoghli
            Case _Sal   : Return _Col_Sal
            Case _Mah   : Return _Col_Mah
            Case _Roz   : Return _Col_Roz

            Case _TypeHokm      : Return _Col_TypeHokm
            Case _Serial     : Return _Col_Serial
            Case _State     : Return _Col_State
            Case _Taahol : Return _Col_Taahol

            Case _SnHokm   : Return _Col_SnHokm
            Case _SnPost   : Return _Col_SnPost

            Case _TypeEstekhdam : Return _Col_TypeEstekhdam

            Case _Vahed   : Return _Col_Vahed
            Case _Mantagheh   : Return _Col_Mantagheh
            Case _Ostan   : Return _Col_Ostan
            Case _TypeIsar   : Return _Col_TypeIsar

            Case _HozorJebhe   : Return _Col_HozorJebhe
            Case _JanbAZI   : Return _Col_JanbAZI
            Case _Azaadegi   : Return _Col_Azaadegi
            Case _olad   : Return _Col_olad
            Case _Sharh   : Return _Col_Sharh

            Case _GorohTashvighi   : Return _Col_GorohTashvighi
            Case _GorohErfaghi   : Return _Col_GorohErfaghi

            Case _ID_Edit   : Return _Col_ID_Edit
            Case _Id_TbHokms   : Return _Col_Id_TbHokms 'col364
            Case _Id_TbPrs   : Return _Col_Id_TbPrs

            Case _Zarib_Sanavati   : Return _Col_Zarib_Sanavati
            Case _Zarib_Sanavati_Basij:Return _Col_Zarib_Sanavati_Basij
            Case _Paye   : Return _Col_Paye
            Case _ID_TbUser   : Return _Col_ID_TbUser
            Case _ID_TbHBedehiKosor   : Return _Col_ID_TbHBedehiKosor
            Case _Id_TbHokms_Transfer   : Return _Col_Id_TbHokms_Transfer
            Case _SalExp   : Return _Col_SalExp
            Case _MahExp   : Return _Col_MahExp
            Case _RozExp   : Return _Col_RozExp
            Case _RotbeHerfei   : Return _Col_RotbeHerfei
            Case _TabagheTashvighi   : Return _Col_TabagheTashvighi
            Case _Grade   : Return _Col_Grade
            Case _NesbatByIsargar   : Return _Col_NesbatByIsargar

            Case _StatusIsargari   : Return _Col_StatusIsargari
            Case _RotbePast   : Return _Col_RotbePast
            Case _RotbeHerfeiPast   : Return _Col_RotbeHerfeiPast
            Case _GradePast   : Return _Col_GradePast
            Case _DtRegister   : Return _Col_DtRegister
            Case _Rank   : Return _Col_Rank
            Case _RankPast   : Return _Col_RankPast
            Case _For_TypeBedehi   : Return _Col_For_TypeBedehi
            ' The last four cases run the other way, from physical to logical: "Col365" gives
            ' "Id_TbPrs", "Col332" "DtEjra", "Col347" "State", "Col345" "TypeHokm". Every other
            ' ColNNN string returns Nothing. No logical name has the ColNNN form, so the two
            ' directions never compete for the same input.
            Case _Col_Id_TbPrs   : Return _Id_TbPrs
            Case _Col_DtEjra   : Return _DtEjra
            Case _Col_State   : Return _State
            Case _Col_TypeHokm   : Return _TypeHokm
        End Select
        ' Reached only when no case matched; Nothing, rather than an empty string, is what an
        ' unknown name yields.
        Return Nothing
    End Function

#End Region

#Region " _GetSqlCommand "
    ''' <summary>
    ''' Returns one fixed comma-separated column list for the requested statement kind; the caller
    ''' supplies the rest of the SQL. Insert and copy lists name bare physical columns, select lists
    ''' carry the "Tb34." prefix. All lists keep one column order, so values built in _insert_Value
    ''' order line up with _Insert_Header position by position. An enum value with no case here
    ''' yields String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Select Case _Var_Type_Value_Return_Select
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' 55 physical columns: every mapped column except Col364 (Id_TbHokms), so an
                ' insert built from this list supplies no value for the key.
                Return "Col332,Col333,Col334,Col366,Col335,Col336,Col337,Col338,Col339,Col340,Col341,Col342,Col343,Col344,Col345,Col346,Col347,Col348,Col349,Col350,Col351,Col352,Col353,Col354,Col355,Col356,Col357,Col358,Col359,Col360,Col361,Col362,Col363,Col365,Col627,Col827,Col843,Col845,Col851,Col978,Col979,Col980,Col981,Col982,Col983,Col984,Col985,Col986,Col987,Col988,Col989,Col990,Col2145,Col2146,Col2286"

            Case ClsGlobal._Type_Value_Return._Copy
                ' 52 columns: the insert list minus Col843 (ID_TbUser), Col845 (ID_TbHBedehiKosor)
                ' and Col851 (Id_TbHokms_Transfer), and still without Col364, so a copy carries
                ' the record's data but not those three references or the key.
                Return "Col332,Col333,Col334,Col366,Col335,Col336,Col337,Col338,Col339,Col340,Col341,Col342,Col343,Col344,Col345,Col346,Col347,Col348,Col349,Col350,Col351,Col352,Col353,Col354,Col355,Col356,Col357,Col358,Col359,Col360,Col361,Col362,Col363,Col365,Col627,Col827,Col978,Col979,Col980,Col981,Col982,Col983,Col984,Col985,Col986,Col987,Col988,Col989,Col990,Col2145,Col2146,Col2286"

            Case ClsGlobal._Type_Value_Return._insert_Value
                ' Identical text to _Insert_Header; changing one list without the other breaks the
                ' position-by-position pairing of columns and values.
                Return "Col332,Col333,Col334,Col366,Col335,Col336,Col337,Col338,Col339,Col340,Col341,Col342,Col343,Col344,Col345,Col346,Col347,Col348,Col349,Col350,Col351,Col352,Col353,Col354,Col355,Col356,Col357,Col358,Col359,Col360,Col361,Col362,Col363,Col365,Col627,Col827,Col843,Col845,Col851,Col978,Col979,Col980,Col981,Col982,Col983,Col984,Col985,Col986,Col987,Col988,Col989,Col990,Col2145,Col2146,Col2286"

            Case ClsGlobal._Type_Value_Return._Select_Header
                ' Reads columns by their logical names from a source aliased Tb34, in the insert
                ' order followed by Id_TbHokms: 56 columns in all, 55 plus the key.
                Return "Tb34.DtEjra,Tb34.DtSodor,Tb34.Goroh,Tb34.Goroh_Past,Tb34.RotbeShoghli,Tb34.Post,Tb34.Madrak,Tb34.Reshte_Madrak,Tb34.Maghta,Tb34.RASTEH,Tb34.Reshteh_Shoghli,Tb34.Sal,Tb34.Mah,Tb34.Roz,Tb34.TypeHokm,Tb34.Serial,Tb34.State,Tb34.Taahol,Tb34.SnHokm,Tb34.SnPost,Tb34.TypeEstekhdam,Tb34.Vahed,Tb34.Mantagheh,Tb34.Ostan,Tb34.TypeIsar,Tb34.HozorJebhe,Tb34.JanbAZI,Tb34.Azaadegi,Tb34.olad,Tb34.Sharh,Tb34.GorohTashvighi,Tb34.GorohErfaghi,Tb34.ID_Edit,Tb34.Id_TbPrs,Tb34.Zarib_Sanavati,Tb34.Paye,Tb34.ID_TbUser,Tb34.ID_TbHBedehiKosor,Tb34.Id_TbHokms_Transfer,Tb34.SalExp,Tb34.MahExp,Tb34.RozExp,Tb34.RotbeHerfei,Tb34.TabagheTashvighi,Tb34.Grade,Tb34.NesbatByIsargar,Tb34.StatusIsargari,Tb34.RotbePast,Tb34.RotbeHerfeiPast,Tb34.GradePast,Tb34.Zarib_Sanavati_Basij,Tb34.DtRegister,Tb34.Rank,Tb34.RankPast,Tb34.For_TypeBedehi,Tb34.Id_TbHokms"

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The same 55 logical columns as _Select_Header, each handed to
                ' ClsGlobal._GetString_DecryptByPassPhrase with its logical name as the second
                ' argument and identical remaining arguments, then joined with commas. Id_TbHokms
                ' is appended as plain text with an explicit alias, without passing through the
                ' helper.
                Return   _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.DtEjra", _DtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.DtSodor", _DtSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Goroh", _Goroh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Goroh_Past", _Goroh_Past, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RotbeShoghli", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Post", _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Madrak", _Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Reshte_Madrak", _Reshte_Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Maghta", _Maghta, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RASTEH", _RASTEH, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Reshteh_Shoghli", _Reshteh_Shoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Sal", _Sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Mah", _Mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Roz", _Roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.TypeHokm", _TypeHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Serial", _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.State", _State, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Taahol", _Taahol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.SnHokm", _SnHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.SnPost", _SnPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.TypeEstekhdam", _TypeEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Vahed", _Vahed, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Mantagheh", _Mantagheh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Ostan", _Ostan, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.TypeIsar", _TypeIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.HozorJebhe", _HozorJebhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.JanbAZI", _JanbAZI, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Azaadegi", _Azaadegi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.olad", _olad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Sharh", _Sharh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.GorohTashvighi", _GorohTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.GorohErfaghi", _GorohErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.ID_Edit", _ID_Edit, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Id_TbPrs", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Zarib_Sanavati", _Zarib_Sanavati, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Paye", _Paye, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.ID_TbUser", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.ID_TbHBedehiKosor", _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Id_TbHokms_Transfer", _Id_TbHokms_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.SalExp", _SalExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.MahExp", _MahExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RozExp", _RozExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RotbeHerfei", _RotbeHerfei, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.TabagheTashvighi", _TabagheTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Grade", _Grade, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.NesbatByIsargar", _NesbatByIsargar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.StatusIsargari", _StatusIsargari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RotbePast", _RotbePast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RotbeHerfeiPast", _RotbeHerfeiPast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.GradePast", _GradePast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Zarib_Sanavati_Basij", _Zarib_Sanavati_Basij, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.DtRegister", _DtRegister, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Rank", _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.RankPast", _RankPast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.For_TypeBedehi", _For_TypeBedehi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ",Tb34.Id_TbHokms as Id_TbHokms"

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' Physical columns with no aliases, so result columns keep their ColNNN names and
                ' do not match this DataTable's logical columns; _ColumnName can translate only
                ' four of them back.
                Return "Tb34.Col332,Tb34.Col333,Tb34.Col334,Tb34.Col366,Tb34.Col335,Tb34.Col336,Tb34.Col337,Tb34.Col338,Tb34.Col339,Tb34.Col340,Tb34.Col341,Tb34.Col342,Tb34.Col343,Tb34.Col344,Tb34.Col345,Tb34.Col346,Tb34.Col347,Tb34.Col348,Tb34.Col349,Tb34.Col350,Tb34.Col351,Tb34.Col352,Tb34.Col353,Tb34.Col354,Tb34.Col355,Tb34.Col356,Tb34.Col357,Tb34.Col358,Tb34.Col359,Tb34.Col360,Tb34.Col361,Tb34.Col362,Tb34.Col363,Tb34.Col365,Tb34.Col627,Tb34.Col827,Tb34.Col843,Tb34.Col845,Tb34.Col851,Tb34.Col978,Tb34.Col979,Tb34.Col980,Tb34.Col981,Tb34.Col982,Tb34.Col983,Tb34.Col984,Tb34.Col985,Tb34.Col986,Tb34.Col987,Tb34.Col988,Tb34.Col989,Tb34.Col990,Tb34.Col2145,Tb34.Col2146,Tb34.Col2286,Tb34.Col364"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Aliases each physical column to its logical name, e.g. Tb34.Col332 comes back as
                ' DtEjra, so result column names equal the ones _BuildTable creates and rows can
                ' be loaded into this table by name.
                Return "Tb34.Col332 as DtEjra,Tb34.Col333 as DtSodor,Tb34.Col334 as Goroh,Tb34.Col366 as Goroh_Past,Tb34.Col335 as RotbeShoghli,Tb34.Col336 as Post,Tb34.Col337 as Madrak,Tb34.Col338 as Reshte_Madrak,Tb34.Col339 as Maghta,Tb34.Col340 as RASTEH,Tb34.Col341 as Reshteh_Shoghli,Tb34.Col342 as Sal,Tb34.Col343 as Mah,Tb34.Col344 as Roz,Tb34.Col345 as TypeHokm,Tb34.Col346 as Serial,Tb34.Col347 as State,Tb34.Col348 as Taahol,Tb34.Col349 as SnHokm,Tb34.Col350 as SnPost,Tb34.Col351 as TypeEstekhdam,Tb34.Col352 as Vahed,Tb34.Col353 as Mantagheh,Tb34.Col354 as Ostan,Tb34.Col355 as TypeIsar,Tb34.Col356 as HozorJebhe,Tb34.Col357 as JanbAZI,Tb34.Col358 as Azaadegi,Tb34.Col359 as olad,Tb34.Col360 as Sharh,Tb34.Col361 as GorohTashvighi,Tb34.Col362 as GorohErfaghi,Tb34.Col363 as ID_Edit,Tb34.Col365 as Id_TbPrs,Tb34.Col627 as Zarib_Sanavati,Tb34.Col827 as Paye,Tb34.Col843 as ID_TbUser,Tb34.Col845 as ID_TbHBedehiKosor,Tb34.Col851 as Id_TbHokms_Transfer,Tb34.Col978 as SalExp,Tb34.Col979 as MahExp,Tb34.Col980 as RozExp,Tb34.Col981 as RotbeHerfei,Tb34.Col982 as TabagheTashvighi,Tb34.Col983 as Grade,Tb34.Col984 as NesbatByIsargar,Tb34.Col985 as StatusIsargari,Tb34.Col986 as RotbePast,Tb34.Col987 as RotbeHerfeiPast,Tb34.Col988 as GradePast,Tb34.Col989 as Zarib_Sanavati_Basij,Tb34.Col990 as DtRegister,Tb34.Col2145 as Rank,Tb34.Col2146 as RankPast,Tb34.Col2286 as For_TypeBedehi,Tb34.Col364 as Id_TbHokms"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The physical-column counterpart of the decrypt header list: each ColNNN
                ' expression goes to the helper paired with its logical name, in the same order
                ' and with the same arguments, and Col364 is appended directly under the alias
                ' Id_TbHokms.
                Return   _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col332", _DtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col333", _DtSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col334", _Goroh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col366", _Goroh_Past, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col335", _Rotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col336", _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col337", _Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col338", _Reshte_Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col339", _Maghta, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col340", _RASTEH, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col341", _Reshteh_Shoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col342", _Sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col343", _Mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col344", _Roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col345", _TypeHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col346", _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col347", _State, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col348", _Taahol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col349", _SnHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col350", _SnPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col351", _TypeEstekhdam, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col352", _Vahed, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col353", _Mantagheh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col354", _Ostan, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col355", _TypeIsar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col356", _HozorJebhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col357", _JanbAZI, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col358", _Azaadegi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col359", _olad, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col360", _Sharh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col361", _GorohTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col362", _GorohErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col363", _ID_Edit, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col365", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col627", _Zarib_Sanavati, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col827", _Paye, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col843", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col845", _ID_TbHBedehiKosor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col851", _Id_TbHokms_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col978", _SalExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col979", _MahExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col980", _RozExp, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col981", _RotbeHerfei, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col982", _TabagheTashvighi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col983", _Grade, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col984", _NesbatByIsargar, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col985", _StatusIsargari, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col986", _RotbePast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col987", _RotbeHerfeiPast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col988", _GradePast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col989", _Zarib_Sanavati_Basij, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col990", _DtRegister, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col2145", _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col2146", _RankPast, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & "," & _
             ClsGlobal._GetString_DecryptByPassPhrase("Tb34.Col2286", _For_TypeBedehi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ",Tb34.Col364 as Id_TbHokms"
        End Select

        ' Fallback for any _Type_Value_Return value without a case; an empty string rather than
        ' Nothing, so concatenation by the caller still succeeds but produces SQL with no column
        ' list.
        Return String.Empty
    End Function

#End Region '_GetSqlCommand

#End Region

    ''' <summary>
    ''' One record in typed form: a public field per column, starting at an empty string, zero or a
    ''' None or No enum value, and most fields have a matching _Update_ flag of type
    ''' ClsGlobal._Updated. The five id fields have no flag, and nothing links a value to its flag,
    ''' so code that changes a value must set the matching flag itself.
    ''' </summary>
    Class InfoTable
        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _Goroh As Integer = 0 'TOfihi Gorohe shoghln ke dar ekhtiar darad adad 0 be manie HECH baray Gorohe shoghli nist
        Public _Goroh_Past As Integer = 0 'TOfihi Gorohe shoghln ke dar ekhtiar darad adad 0 be manie HECH baray Gorohe shoghli nist

        Public _Rotbe As Integer = 0 'Rotbe Gorohe shoghli
        Public _Post As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _Reshte_Madrak As String = String.Empty
        Public _Reshteh_Shoghli As String = String.Empty
        Public _Maghta As String = String.Empty
        Public _RASTEH As String = String.Empty

        ''' <summary>
        ''' Three separate integers defaulting to 0, so an unset date part cannot be told apart from
        ''' a stored zero.
        ''' </summary>
        Public _Sal As Integer = 0
        Public _Mah As Integer = 0
        Public _Roz As Integer = 0

        ''' <summary>
        ''' Initialising an enum field to Nothing gives it the enum's zero value, the same as no
        ''' initializer; _Taahol below behaves the same way.
        ''' </summary>
        Public _TypeHokm As ClsGlobal._TypeHokm = Nothing
        Public _Serial As Integer = 0
        ''' <summary>
        ''' Unlike _TypeHokm, _State gets an explicit _None default.
        ''' </summary>
        Public _State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None

        Public _SnHokm As String = String.Empty
        Public _SnPost As String = String.Empty
        Public _TypeEstekhdam As Integer = 0

        Public _Vahed As String = String.Empty
        Public _Mantagheh As String = String.Empty
        Public _Ostan As String = String.Empty
        Public _TypeIsar As Integer = 0

        Public _HozorJebhe As Integer = 0
        Public _JanbAZI As Integer = 0
        Public _Azaadegi As Integer = 0
        Public _olad As Integer = 0
        Public _Sharh As String = String.Empty

        Public _Taahol As ClsGlobal._Taahol = Nothing
        Public _GorohTashvighi As Integer = 0
        Public _GorohErfaghi As Integer = 0


        ''' <summary>
        ''' The ids are Int64 and start at 0; of them only _Id_Edit has an _Update_ flag.
        ''' </summary>
        Public _Id_Edit As Int64 = 0   'col363
        Public _Id_TbHokms As Int64 = 0 'col364
        Public _Id_TbPrs As Int64 = 0   'Col365

        ''' <summary>
        ''' Double here against a String-typed DataTable column, so moving a coefficient between a
        ''' row and this field needs a conversion with a consistent number format.
        ''' </summary>
        Public _Zarib_Sanavati As Double = 0 'col627
        Public _Zarib_Sanavati_Basij As Double = 0
        Public _Paye As Integer = 0
        Public _Id_TbUser As Int64 = 0    'Col843
        Public _ID_TbHBedehiKosor As Int64 = 0    'Col845


        ''' <summary>
        ''' Not a column: it has no counterpart in _BuildTable, _ColumnName or the SQL lists, and
        ''' holds one of the Selection values declared below, None by default.
        ''' </summary>
        Public _Selection As Selection = Selection.None
        Public _Id_TbHokms_Transfer As Int64 = 0 'col851

        ''' <summary>
        ''' These fields are Int64, wider than the Integer used for _Sal, _Mah, _Roz and _Rotbe, so
        ''' values copied between the two groups need a cast.
        ''' </summary>
        Public _SalExp As Int64 = 0
        Public _MahExp As Int64 = 0
        Public _RozExp As Int64 = 0
        Public _RotbeHerfei As Int64 = 0
        Public _TabagheTashvighi As Int64 = 0
        Public _Grade As Int64 = 0
        Public _NesbatByIsargar As Int64 = 0
        Public _StatusIsargari As Int64 = 0
        Public _RotbePast As Int64 = 0
        Public _RotbeHerfeiPast As Int64 = 0
        Public _GradePast As Int64 = 0
        Public _DtRegister As String = String.Empty
        ''' <summary>
        ''' Rank, RankPast and For_TypeBedehi are Integer again, unlike the Int64 block above.
        ''' </summary>
        Public _Rank As Integer = 0
        Public _RankPast As Integer = 0
        Public _For_TypeBedehi As Integer = 0

        ''' <summary>
        ''' Flags start at _No; _Paye's flag is declared first although _Paye itself sits among the
        ''' coefficient fields.
        ''' </summary>
        Public _Update_Paye As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEjra As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Goroh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Goroh_Past As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Reshte_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Maghta As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RASTEH As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Reshteh_Shoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mah As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Roz As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_State As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Taahol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnPost As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Vahed As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mantagheh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Ostan As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_HozorJebhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_JanbAZI As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Azaadegi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_olad As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sharh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GorohErfaghi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Zarib_Sanavati As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Zarib_Sanavati_Basij As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SalExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MahExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RozExp As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TabagheTashvighi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Grade As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NesbatByIsargar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StatusIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbePast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfeiPast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradePast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtRegister As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The only flag without an initializer, so it starts at the zero value of
        ''' ClsGlobal._Updated, which equals _No only if _No is that zero value.
        ''' </summary>
        Public _Update_Id_Edit As ClsGlobal._Updated
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RankPast As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_For_TypeBedehi As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

    ''' <summary>
    ''' Members have no explicit values, so they are numbered 0 to 8 in declaration order; inserting
    ''' or reordering a member renumbers every member after it, which matters wherever the value is
    ''' stored or compared as an integer.
    ''' </summary>
    Enum Selection

        ''' <summary>
        ''' Value 0, the default of this enum and the initial value of InfoTable._Selection.
        ''' </summary>
        None

        SelectLast 'Serial = MAx

        SelectAyandeh 'Serial +1 = MAX > Or SerialbBeyon> 1 = MAx

        Serial 'Serial

        SelectLastSanavat 'Serial = MAX Saaat BAalatarin dar cheheche
        Sorted 'Morabeh sazi soton Dtjra and Serial
        ''' <summary>
        ''' The last three members take the values 6, 7 and 8.
        ''' </summary>
        SelectAyandeh_After_Current_Serial
        SelectLast_Before_Current_Serial_Require_Edit
        SelectLast_Before_Current_DtEjra_Require_Edit

    End Enum

End Class
