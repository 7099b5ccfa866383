' Builds and runs one filtered SELECT over Tb69, joined to Tb22 and to a derived table named Tb21,
' and returns whatever _ReadData produces into a new ClstbH580HokmView. The derived table is the
' union of two selects from the real Tb21, split on Col111 against the literal '1398/01/01'. Each
' branch gets its column list from ClstbH580HokmView._GetSqlCommand. Each field of the infoTable
' argument that the method checks, once set, adds one equality predicate: Tb69 columns are
' decrypted in SQL with DecryptByPassPhrase before the comparison, while columns of the derived
' Tb21 are compared directly. Predicates are joined with "and" into _Str, their parameter names
' and values go into two parallel lists on one ClsDataBase object, and an optional list of Int64
' values adds an IN filter last.
Partial Public Class ClsTbH580Access


    ''' <summary>
    ''' _info carries the filters, and a field left at its "no filter" value (empty string, the
    ''' type's default, or -1 for most _Calrorio codes) adds nothing. _lst, when given and
    ''' non-empty, further limits rows to those whose decrypted Tb69.Col746 is in the list. With no
    ''' filter set at all, the query returns every row that survives the joins.
    ''' </summary>
    Public Function _SearchView_Prs(ByVal _info As ClstbH580HokmView.infoTable, Optional ByVal _lst As List(Of Int64) = Nothing) As ClstbH580HokmView

        ' Accumulates the WHERE predicates without the keyword itself; " Where " is prefixed only
        ' at the end, and only when at least one predicate was added.
        Dim _Str As String
        ' Becomes True once any predicate is in _Str; every block checks it so that " and " goes
        ' only between predicates, never before the first one.
        Dim _BlnStatus As Boolean

        ' Holds the SQL text in _StrSql and the parallel _lstParameterName/_lstParameterValue
        ' lists; every block below writes to this one object, and the final _ReadData call is made
        ' on it.
        Dim _obj As New ClsDataBase
        ' The outer select list comes from _GetSqlCommand(0); Tb69 is the driving table that every
        ' later Tb69.ColNNN predicate refers to.
        _obj._StrSql = " Select " & ClstbH580HokmView._GetSqlCommand(0) & " From Tb69"

        ' These are inner joins, so a Tb69 row with no Tb22 row where Col746 equals Col170 drops
        ' out of the result, whatever filters are set.
        _obj._StrSql &= " inner join Tb22 on "
        _obj._StrSql &= "Tb69.Col746="
        _obj._StrSql &= "Tb22.Col170"

        ' Derived table of two branches over the real Tb21; after the closing parenthesis it is
        ' aliased Tb21, so every later Tb21.xxx reference, in the join and in the filters, means a
        ' column this derived table exposes, not the base table.
        _obj._StrSql &= " inner join "
        _obj._StrSql &= " ( Select " & ClstbH580HokmView._GetSqlCommand(1397) & " From "
        _obj._StrSql &= "Tb21 Where "
        ' The first branch takes Tb21 rows with Col111 below '1398/01/01' and the second those at
        ' or above it, so each row falls in exactly one branch. A row with Col111 NULL makes both
        ' comparisons unknown and appears in neither.
        _obj._StrSql &= "Col111 < '1398/01/01' "
        ' When an ID_TbH580 filter is given, it is pushed into the branch as a literal on Col813,
        ' narrowing rows before the union. For example, an ID of 42 appends " and Col813=42". The
        ' same value is checked again on the outer alias further down as @ID_TbH580.
        If _info._ID_TbH580 <> 0 Then
            _obj._StrSql &= " and Col813=" & _info._ID_TbH580
        End If
        ' UNION rather than UNION ALL, so identical rows produced by the two branches collapse to
        ' one. Both _GetSqlCommand lists must yield the same number of columns with compatible
        ' types for the statement to run.
        _obj._StrSql &= " union "
        _obj._StrSql &= "  Select " & ClstbH580HokmView._GetSqlCommand(1398) & " From "
        _obj._StrSql &= "Tb21 Where "
        _obj._StrSql &= "Col111 >= '1398/01/01' "
        ' Repeats the branch filter of the first select so the ID limit applies to both sides of
        ' the union; dropping either copy would let that branch's rows through unfiltered.
        If _info._ID_TbH580 <> 0 Then
            _obj._StrSql &= " and Col813=" & _info._ID_TbH580
        End If

        ' The join key is ID_TbH580 on the derived table, so both column lists from _GetSqlCommand
        ' must expose a column by that name. Tb69.Col744 is compared to it without decryption.
        _obj._StrSql &= " ) as  Tb21 on "
        _obj._StrSql &= "Tb69.Col744="
        _obj._StrSql &= "Tb21.ID_TbH580"


        ' The FROM part of _StrSql is complete at this point; the WHERE builder starts empty with
        ' no predicate seen.
        _Str = String.Empty
        _BlnStatus = False


        ' Each block below follows one pattern: test the field against its no-filter value, add "
        ' and " if a predicate already exists, set the flag, append the predicate, then add the
        ' parameter name and its value at the same index in the two lists. Keeping that pairing in
        ' step is what gives each name its value. Block order only changes the text order, not
        ' which rows match.
        With _info
            ' String filters use String.Empty as the no-filter value. VB's = and <> treat a
            ' Nothing string as equal to "", so a Nothing field is skipped as well instead of
            ' failing.
            If ._Adress <> String.Empty Then
                _BlnStatus = True
                ' Tb69 values are stored encrypted. DecryptByPassPhrase, given the passphrase text
                ' from ClsDataBase._Keys placed inline, returns varbinary; that is cast to
                ' nvarchar(max) and compared for exact equality, with no LIKE or range matching. A
                ' value that fails to decrypt gives NULL, the comparison is unknown, and that row
                ' is excluded.
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col776))=@Address"
                _obj._lstParameterName.Add("@Address")
                _obj._lstParameterValue.Add(._Adress)
            End If
            ' Each Tb69 block adds exactly one name and one value. After the With block both lists
            ' therefore have the same length, one entry per parameterised predicate.
            If ._Calculated_Parameter_TbH580 <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col936))=@Calculated_Parameter_TbH580"
                _obj._lstParameterName.Add("@Calculated_Parameter_TbH580")
                _obj._lstParameterValue.Add(._Calculated_Parameter_TbH580)
            End If
            If ._Current_Parameter_TbH580 <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col937))=@Current_Parameter_TbH580"
                _obj._lstParameterName.Add("@Current_Parameter_TbH580")
                _obj._lstParameterValue.Add(._Current_Parameter_TbH580)
            End If
            If ._Bimeh <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col767))=@Bimeh"
                _obj._lstParameterName.Add("@Bimeh")
                _obj._lstParameterValue.Add(._Bimeh)
            End If
            ' For these fields the no-filter test is <> Nothing, which in VB compares against the
            ' field type's default (0 for numbers, False for Boolean, empty for strings). That
            ' default value can never itself be searched for through this method.
            If ._ID_Mantaghe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col795))=@ID_Mantaghe"
                _obj._lstParameterName.Add("@ID_Mantaghe")
                _obj._lstParameterValue.Add(._ID_Mantaghe)
            End If
            If ._ChildNo <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col967))=@ChildNo"
                _obj._lstParameterName.Add("@ChildNo")
                _obj._lstParameterValue.Add(._ChildNo)
            End If
            If ._CMeli <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col751))=@CMeli"
                _obj._lstParameterName.Add("@CMeli")
                _obj._lstParameterValue.Add(._CMeli)
            End If
            If ._Cshobe <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col775))=@Cshobe"
                _obj._lstParameterName.Add("@Cshobe")
                _obj._lstParameterValue.Add(._Cshobe)
            End If
            ' Fields such as _DtBargharari are matched as whole decrypted text against the given
            ' string, so the caller's value must have exactly the stored form; no range search
            ' over them is built here.
            If ._DtBargharari <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col770))=@DtBargharari"
                _obj._lstParameterName.Add("@DtBargharari")
                _obj._lstParameterValue.Add(._DtBargharari)
            End If
            If ._dtEjra <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col769))=@dtEjra"
                _obj._lstParameterName.Add("@dtEjra")
                _obj._lstParameterValue.Add(._dtEjra)
            End If
            If ._DtBorn <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col754))=@DtBorn"
                _obj._lstParameterName.Add("@DtBorn")
                _obj._lstParameterValue.Add(._DtBorn)
            End If
            If ._dtEstekhdam <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col762))=@dtEstekhdam"
                _obj._lstParameterName.Add("@dtEstekhdam")
                _obj._lstParameterValue.Add(._dtEstekhdam)
            End If
            If ._DtMadrak <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col758))=@DtMadrak"
                _obj._lstParameterName.Add("@DtMadrak")
                _obj._lstParameterValue.Add(._DtMadrak)
            End If
            If ._TypeSandoughBazneshastegi <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col761))=@TypeSandoughBazneshastegi"
                _obj._lstParameterName.Add("@TypeSandoughBazneshastegi")
                _obj._lstParameterValue.Add(._TypeSandoughBazneshastegi)
            End If
            If ._Family <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col749))=@Family"
                _obj._lstParameterName.Add("@Family")
                ' Only _Family here and _Name below pass through ClsGlobal._FixFarsi before
                ' binding, so the decrypted Col749 must equal that call's output, not the raw
                ' input.
                _obj._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
            End If
            If ._Isar <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col760))=@Isar"
                _obj._lstParameterName.Add("@Isar")
                _obj._lstParameterValue.Add(._Isar)
            End If
            If ._Rank <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col1044))=@Rank"
                _obj._lstParameterName.Add("@Rank")
                _obj._lstParameterValue.Add(._Rank)
            End If
            If ._Jensiat <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col756))=@Jensiat"
                _obj._lstParameterName.Add("@Jensiat")
                _obj._lstParameterValue.Add(._Jensiat)
            End If
            If ._kPosti <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col779))=@kPosti"
                _obj._lstParameterName.Add("@kPosti")
                _obj._lstParameterValue.Add(._kPosti)
            End If
            If ._madrak <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col757))=@madrak"
                _obj._lstParameterName.Add("@madrak")
                _obj._lstParameterValue.Add(._madrak)
            End If
            If ._mBargharariHoghogh <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col771))=@mBargharariHoghogh"
                _obj._lstParameterName.Add("@mBargharariHoghogh")
                _obj._lstParameterValue.Add(._mBargharariHoghogh)
            End If
            If ._Mob <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col778))=@Mob"
                _obj._lstParameterName.Add("@Mob")
                _obj._lstParameterValue.Add(._Mob)
            End If
            If ._MsBargharari <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col768))=@MsBargharari"
                _obj._lstParameterName.Add("@MsBargharari")
                _obj._lstParameterValue.Add(._MsBargharari)
            End If
            If ._MSodor <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col755))=@MSodor"
                _obj._lstParameterName.Add("@MSodor")
                _obj._lstParameterValue.Add(._MSodor)
            End If
            If ._Name <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col748))=@Name"
                _obj._lstParameterName.Add("@Name")
                ' As with _Family, the bound value is whatever _FixFarsi returns for _Name, not
                ' the field as given.
                _obj._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
            End If
            If ._Nbank <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col772))=@Nbank"
                _obj._lstParameterName.Add("@Nbank")
                _obj._lstParameterValue.Add(._Nbank)
            End If
            If ._NFather <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col750))=@NFather"
                _obj._lstParameterName.Add("@NFather")
                _obj._lstParameterValue.Add(._NFather)
            End If
            If ._Nshobe <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col774))=@Nshobe"
                _obj._lstParameterName.Add("@Nshobe")
                _obj._lstParameterValue.Add(._Nshobe)
            End If

            ' The column is written Co2128 here, used exactly as it stands. As in every block, the
            ' name @ID_TbPost in the predicate text and in the name list must stay identical.
            If ._ID_TbPost <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Co2128))=@ID_TbPost"
                _obj._lstParameterName.Add("@ID_TbPost")
                _obj._lstParameterValue.Add(._ID_TbPost)
            End If


            ' _Post is used twice: here against decrypted Tb69.Col764 as @Post, and later against
            ' Tb21.Post as @Post_Hokm. A row must therefore match on both tables.
            If ._Post <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col764))=@Post"
                _obj._lstParameterName.Add("@Post")
                _obj._lstParameterValue.Add(._Post)
            End If
            ' The _Calrorio code fields use -1 as "no filter" instead of the type's default, so 0 is a
            ' searchable code for them.
            If ._CodeMSodor_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2118))=@CodeMSodor_Calrorio"
                _obj._lstParameterName.Add("@CodeMSodor_Calrorio")
                _obj._lstParameterValue.Add(._CodeMSodor_Calrorio)
            End If

            If ._CodeDastgah_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2116))=@CodeDastgah_Calrorio"
                _obj._lstParameterName.Add("@CodeDastgah_Calrorio")
                _obj._lstParameterValue.Add(._CodeDastgah_Calrorio)
            End If

            If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2117))=@CodeShahresatanMahalKhedmat_Calrorio"
                _obj._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                _obj._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
            End If
            ' Second predicate on Col2118 from the same field, bound under its own name
            ' @CodeMSodor_Calrorio_2 so the name list has no repeated entry. Both predicates carry
            ' the same value, so together they select the same rows either one would.
            If ._CodeMSodor_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2118))=@CodeMSodor_Calrorio_2"
                _obj._lstParameterName.Add("@CodeMSodor_Calrorio_2")
                _obj._lstParameterValue.Add(._CodeMSodor_Calrorio)
            End If

            If ._CodeMadrak_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2119))=@CodeMadrak_Calrorio"
                _obj._lstParameterName.Add("@CodeMadrak_Calrorio")
                _obj._lstParameterValue.Add(._CodeMadrak_Calrorio)
            End If


            If ._CodeReshtehMadrak_Calrorio <> -1 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2120))=@CodeReshtehMadrak_Calrorio"
                _obj._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                _obj._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
            End If

            ' Unlike the -1 sentinel of the neighbouring _Calrorio codes, _Registered_Calrorio is
            ' tested with <> Nothing, so its type's default means "no filter".
            If ._Registered_Calrorio <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2306))=@Registered_Calrorio"
                _obj._lstParameterName.Add("@Registered_Calrorio")
                _obj._lstParameterValue.Add(._Registered_Calrorio)
            End If
            If ._Raste <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col763))=@Raste"
                _obj._lstParameterName.Add("@Raste")
                _obj._lstParameterValue.Add(._Raste)
            End If
            If ._ReshteMadrak <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col759))=@ReshteMadrak"
                _obj._lstParameterName.Add("@ReshteMadrak")
                _obj._lstParameterValue.Add(._ReshteMadrak)
            End If
            ' _Rotbe binds as @RotbeShoghli here and as @RotbeShoghli_Hokm against
            ' Tb21.RotbeShoghli further down. The suffix keeps the two names distinct while both
            ' take the same value.
            If ._Rotbe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col765))=@RotbeShoghli"
                _obj._lstParameterName.Add("@RotbeShoghli")
                _obj._lstParameterValue.Add(._Rotbe)
            End If


            ' _PerfectTalent is likewise checked twice: here on decrypted Col2131, and later on
            ' Tb21.PerfectTalent under the _Hokm-suffixed name.
            If ._PerfectTalent <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col2131))=@PerfectTalent"
                _obj._lstParameterName.Add("@PerfectTalent")
                _obj._lstParameterValue.Add(._PerfectTalent)
            End If
            If ._Sabghe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col781))=@Sabghe"
                _obj._lstParameterName.Add("@Sabghe")
                _obj._lstParameterValue.Add(._Sabghe)
            End If
            If ._serialSh <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col753))=@serialSh"
                _obj._lstParameterName.Add("@serialSh")
                _obj._lstParameterValue.Add(._serialSh)
            End If
            If ._ShHesab <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col773))=@ShHesab"
                _obj._lstParameterName.Add("@ShHesab")
                _obj._lstParameterValue.Add(._ShHesab)
            End If
            If ._ShMostakhdem <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col780))=@ShMostakhdem"
                _obj._lstParameterName.Add("@ShMostakhdem")
                _obj._lstParameterValue.Add(._ShMostakhdem)
            End If
            If ._ShSh <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col752))=@ShSh"
                _obj._lstParameterName.Add("@ShSh")
                _obj._lstParameterValue.Add(._ShSh)
            End If
            ' _Tabaghe pairs with the @Tabaghe_Hokm predicate on Tb21.Tabaghe below, and both must
            ' hold for a row to match.
            If ._Tabaghe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col766))=@Tabaghe"
                _obj._lstParameterName.Add("@Tabaghe")
                _obj._lstParameterValue.Add(._Tabaghe)
            End If
            If ._Tel <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col777))=@Tel"
                _obj._lstParameterName.Add("@Tel")
                _obj._lstParameterValue.Add(._Tel)
            End If
            If ._tedad <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col782))=@Tedad"
                _obj._lstParameterName.Add("@Tedad")
                _obj._lstParameterValue.Add(._tedad)
            End If
            ' _Month and _Day are separate tests on Col783 and Col784, so setting only one filters
            ' that column alone. For example, _Month = 7 with _Day left at its default returns
            ' rows with any Col784.
            If ._Month <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col783))=@Month"
                _obj._lstParameterName.Add("@Month")
                _obj._lstParameterValue.Add(._Month)
            End If
            If ._Day <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col784))=@Day"
                _obj._lstParameterName.Add("@Day")
                _obj._lstParameterValue.Add(._Day)
            End If

            If ._MBorn <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col788))=@Mborn"
                _obj._lstParameterName.Add("@Mborn")
                _obj._lstParameterValue.Add(._MBorn)
            End If
            If ._TypeEstekhdam <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col789))=@TypeEstekhdam"
                _obj._lstParameterName.Add("@TypeEstekhdam")
                _obj._lstParameterValue.Add(._TypeEstekhdam)
            End If


            If ._SeriHarf <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col785))=@SeriHarf"
                _obj._lstParameterName.Add("@SeriHarf")
                _obj._lstParameterValue.Add(._SeriHarf)
            End If
            If ._SeriNumber <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col786))=@SeriNumber"
                _obj._lstParameterName.Add("@SeriNumber")
                _obj._lstParameterValue.Add(._SeriNumber)
            End If
            If ._SnDaftarKol <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col796))=@SnDaftarKol"
                _obj._lstParameterName.Add("@SnDaftarKol")
                _obj._lstParameterValue.Add(._SnDaftarKol)
            End If

            ' _SnForm binds as @Sn_Form, and _DtForm below binds as @Dt_Form. The underscore names
            ' are what the predicate text uses, so any rename must change both spots together.
            If ._SnForm <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col790))=@Sn_Form"
                _obj._lstParameterName.Add("@Sn_Form")
                _obj._lstParameterValue.Add(._SnForm)
            End If
            If ._DtForm <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col791))=@Dt_Form"
                _obj._lstParameterName.Add("@Dt_Form")
                _obj._lstParameterValue.Add(._DtForm)
            End If


            ' These three fields come in column order Col793, Col792, Col794; order here only
            ' affects the text of the WHERE clause, not the result.
            If ._GorohErfaghi <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col793))=@GorohErfaghi"
                _obj._lstParameterName.Add("@GorohErfaghi")
                _obj._lstParameterValue.Add(._GorohErfaghi)
            End If
            If ._GorohTashvighi <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col792))=@GorohTashvighi"
                _obj._lstParameterName.Add("@GorohTashvighi")
                _obj._lstParameterValue.Add(._GorohTashvighi)
            End If
            If ._TabagheTashvighi <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col794))=@TabagheTashvighi"
                _obj._lstParameterName.Add("@TabagheTashvighi")
                _obj._lstParameterValue.Add(._TabagheTashvighi)
            End If

            If ._Type_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col799))=@Type_TbH580"
                _obj._lstParameterName.Add("@Type_TbH580")
                _obj._lstParameterValue.Add(._Type_TbH580)
            End If


            ' _ID_TbPrs is tested with <> 0, which for a numeric field means the same as <>
            ' Nothing. Col746 is also the column the _lst filter at the end checks with IN, so
            ' both can narrow it at once.
            If ._ID_TbPrs <> 0 Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746))=@ID_TbPrs"
                _obj._lstParameterName.Add("@ID_TbPrs")
                _obj._lstParameterValue.Add(._ID_TbPrs)
            End If


            If ._ID_Log_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col745))=@ID_Log_TbH580"
                _obj._lstParameterName.Add("@ID_Log_TbH580")
                _obj._lstParameterValue.Add(._ID_Log_TbH580)
            End If

            ' Status is filtered when it differs from _StateHokm._None, or when
            ' _Update_Status_TbH580 is _Yes; the second case lets a caller search for the _None
            ' status itself. For example, _None with the update flag _Yes adds the predicate with
            ' value _None, while _None with any other flag adds nothing.
            If ._Status_TbH580 <> ClsGlobal._StateHokm._None Or ._Update_Status_TbH580 = ClsGlobal._Updated._Yes Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col798))=@Status_TbH580"
                _obj._lstParameterName.Add("@Status_TbH580")
                _obj._lstParameterValue.Add(._Status_TbH580)
            End If
            ' _DtRegister_TbH580 and _TimeRegister_TbH580 below are separate equality tests on
            ' Col747 and Col812; setting both requires both to match exactly.
            If ._DtRegister_TbH580 <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col747))=@DtRegister_TbH580"
                _obj._lstParameterName.Add("@DtRegister_TbH580")
                _obj._lstParameterValue.Add(._DtRegister_TbH580)
            End If
            If ._User_Modified <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col797))=@User_Modified"
                _obj._lstParameterName.Add("@User_Modified")
                _obj._lstParameterValue.Add(._User_Modified)
            End If
            If ._TimeRegister_TbH580 <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col812))=@TimeRegister_TbH580"
                _obj._lstParameterName.Add("@TimeRegister_TbH580")
                _obj._lstParameterValue.Add(._TimeRegister_TbH580)
            End If
            ' The three _Tajil parts (Col819, Col820, Col821) are independent equality tests.
            ' Setting only the month part therefore matches that month with any year and day part.
            If ._Sal_Tajil_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col819))=@Sal_Tajil_TbH580"
                _obj._lstParameterName.Add("@Sal_Tajil_TbH580")
                _obj._lstParameterValue.Add(._Sal_Tajil_TbH580)
            End If
            If ._Mah_Tajil_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col820))=@Mah_Tajil_TbH580"
                _obj._lstParameterName.Add("@Mah_Tajil_TbH580")
                _obj._lstParameterValue.Add(._Mah_Tajil_TbH580)
            End If
            If ._Roz_Tajil_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col821))=@Roz_Tajil_TbH580"
                _obj._lstParameterName.Add("@Roz_Tajil_TbH580")
                _obj._lstParameterValue.Add(._Roz_Tajil_TbH580)
            End If
            ' _SabegheModiriat_TbH580 binds under the shorter name @Modiriat_TbH580, which only
            ' has to agree between this predicate and the name list.
            If ._SabegheModiriat_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col822))=@Modiriat_TbH580"
                _obj._lstParameterName.Add("@Modiriat_TbH580")
                _obj._lstParameterValue.Add(._SabegheModiriat_TbH580)
            End If

            If ._Ave_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col823))=@Ave_TbH580"
                _obj._lstParameterName.Add("@Ave_TbH580")
                _obj._lstParameterValue.Add(._Ave_TbH580)
            End If
            If ._Hogh_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col824))=@Hogh_TbH580"
                _obj._lstParameterName.Add("@Hogh_TbH580")
                _obj._lstParameterValue.Add(._Hogh_TbH580)
            End If

            ' From here on, the predicates target the derived Tb21 and compare its columns
            ' directly, with no decryption. Each named column, such as Barjestegi, must be in the
            ' lists _GetSqlCommand returns for both union branches, or the statement fails. No
            ' leading space is needed, because the " and " or " Where " before it already ends in
            ' one.
            If ._Barjestegi <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Barjestegi=@Barjestegi"
                _obj._lstParameterName.Add("@Barjestegi")
                _obj._lstParameterValue.Add(._Barjestegi)
            End If
            If ._Sal <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Sal=@Sal"
                _obj._lstParameterName.Add("@Sal")
                _obj._lstParameterValue.Add(._Sal)
            End If

            ' _DtEnd and _DtStart are exact-equality tests, not a range: only rows whose DtEnd
            ' equals the given text match.
            If ._DtEnd <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.DtEnd=@DtEnd"
                _obj._lstParameterName.Add("@DtEnd")
                _obj._lstParameterValue.Add(._DtEnd)
            End If

            If ._DtStart <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Dtstart=@Dtstart"
                _obj._lstParameterName.Add("@Dtstart")
                _obj._lstParameterValue.Add(._DtStart)
            End If

            ' The Fogholade fields are each tested with <> Nothing, so zero cannot be searched
            ' for; a non-zero value must equal the column exactly.
            If ._FogholadeSakhtiKar <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.FogholadeSakhtiKar=@FogholadeSakhtiKar"
                _obj._lstParameterName.Add("@FogholadeSakhtiKar")
                _obj._lstParameterValue.Add(._FogholadeSakhtiKar)
            End If

            If ._FogholadeShoghl <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.FogholadeShoghl=@FogholadeShoghl"
                _obj._lstParameterName.Add("@FogholadeShoghl")
                _obj._lstParameterValue.Add(._FogholadeShoghl)
            End If

            If ._FogholadeIsargari <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.FogholadeIsarGari=@FogholadeIsarGari"
                _obj._lstParameterName.Add("@FogholadeIsarGari")
                _obj._lstParameterValue.Add(._FogholadeIsargari)
            End If

            If ._KhGang <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.KhGang=@KhGang"
                _obj._lstParameterName.Add("@KhGang")
                _obj._lstParameterValue.Add(._KhGang)
            End If

            If ._FogholadeModiriat <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.FogholadeModiriat=@FogholadeModiriat"
                _obj._lstParameterName.Add("@FogholadeModiriat")
                _obj._lstParameterValue.Add(._FogholadeModiriat)
            End If

            If ._MSum <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.MSum=@MSum"
                _obj._lstParameterName.Add("@MSum")
                _obj._lstParameterValue.Add(._MSum)
            End If

            If ._Per <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Per=@Per"
                _obj._lstParameterName.Add("@Per")
                _obj._lstParameterValue.Add(._Per)
            End If

            ' Second use of _Post, bound as @Post_Hokm so it does not clash with the @Post entry
            ' added for Tb69.Col764.
            If ._Post <> String.Empty Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Post=@Post_Hokm"
                _obj._lstParameterName.Add("@Post_Hokm")
                _obj._lstParameterValue.Add(._Post)
            End If

            If ._Rotbe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.RotbeShoghli=@RotbeShoghli_Hokm"
                _obj._lstParameterName.Add("@RotbeShoghli_Hokm")
                _obj._lstParameterValue.Add(._Rotbe)
            End If

            If ._PerfectTalent <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.PerfectTalent=@PerfectTalent_Hokm"
                _obj._lstParameterName.Add("@PerfectTalent_Hokm")
                _obj._lstParameterValue.Add(._PerfectTalent)
            End If

            ' _Status is the field compared with Tb21.Raste, under @Status_Hokm. The separate
            ' _Raste field filters decrypted Tb69.Col763 earlier, so the two can be set
            ' independently.
            If ._Status <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Raste=@Status_Hokm"
                _obj._lstParameterName.Add("@Status_Hokm")
                _obj._lstParameterValue.Add(._Status)


            End If

            If ._FogholadeIsargari51 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.FogholadeIsarGari51=@FogholadeIsarGari51"
                _obj._lstParameterName.Add("@FogholadeIsarGari51")
                _obj._lstParameterValue.Add(._FogholadeIsargari51)
            End If

            If ._MabeoTefavoteT2BandZM87Isaragran <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.MabeoTefavoteT2BandZM87Isaragran=@MabeoTefavoteT2BandZM87Isaragran"
                _obj._lstParameterName.Add("@MabeoTefavoteT2BandZM87Isaragran")
                _obj._lstParameterValue.Add(._MabeoTefavoteT2BandZM87Isaragran)
            End If

            If ._Shaghel <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Shaghel=@Shaghel"
                _obj._lstParameterName.Add("@Shaghel")
                _obj._lstParameterValue.Add(._Shaghel)
            End If

            If ._Shoghl <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Shoghl=@Shoghl"
                _obj._lstParameterName.Add("@Shoghl")
                _obj._lstParameterValue.Add(._Shoghl)
            End If

            If ._Tadil <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Tadil=@Tadil"
                _obj._lstParameterName.Add("@Tadil")
                _obj._lstParameterValue.Add(._Tadil)
            End If

            If ._TafavotTatbigh <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.TafavotTatbigh=@TafavotTatbigh"
                _obj._lstParameterName.Add("@TafavotTatbigh")
                _obj._lstParameterValue.Add(._TafavotTatbigh)
            End If

            If ._Tabaghe <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Tabaghe=@Tabaghe_Hokm"
                _obj._lstParameterName.Add("@Tabaghe_Hokm")
                _obj._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Vige <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Vige=@Vige"
                _obj._lstParameterName.Add("@Vige")
                _obj._lstParameterValue.Add(._Vige)
            End If


            ' _Type filters Tb21.Type and is separate from _Type_TbH580, which filters decrypted
            ' Tb69.Col799 earlier.
            If ._Type <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Type=@Type"
                _obj._lstParameterName.Add("@Type")
                _obj._lstParameterValue.Add(._Type)
            End If


            ' Outer check of the same ID that was pushed into both union branches as a literal;
            ' here it goes through a parameter. The derived table's ID_TbH580 column must equal it
            ' too, on top of the Col813 limit inside the branches.
            If ._ID_TbH580 <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.ID_TbH580=@ID_TbH580"
                _obj._lstParameterName.Add("@ID_TbH580")
                _obj._lstParameterValue.Add(._ID_TbH580)
            End If

            If ._Id_TbHokm <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.Id_TbHokm=@Id_TbHokm"

                _obj._lstParameterName.Add("@Id_TbHokm")
                _obj._lstParameterValue.Add(._Id_TbHokm)
            End If

            ' _TypeEstekhdam_Hokm filters Tb21, while _TypeEstekhdam filters decrypted
            ' Tb69.Col789; the two are independent fields.
            If ._TypeEstekhdam_Hokm <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.TypeEstekhdam_Hokm=@TypeEstekhdam_Hokm"
                _obj._lstParameterName.Add("@TypeEstekhdam_Hokm")
                _obj._lstParameterValue.Add(._TypeEstekhdam_Hokm)
            End If

            ' This is the last block inside the With. Any predicate added after End With must keep
            ' using _BlnStatus so that " and " placement stays right.
            If ._TypeIsar_Hokm <> Nothing Then
                If _BlnStatus Then _Str &= " and "
                _BlnStatus = True
                _Str &= "Tb21.TypeIsar_Hokm=@TypeIsar_Hokm"
                _obj._lstParameterName.Add("@TypeIsar_Hokm")
                _obj._lstParameterValue.Add(._TypeIsar_Hokm)
            End If


        End With

        ' Count <> Nothing compares Count with 0, so an empty list adds no filter, just like a
        ' missing one. The IsNothing test must come first, because AndAlso stops before Count is
        ' read on Nothing.
        If Not IsNothing(_lst) AndAlso _lst.Count <> Nothing Then
            If _BlnStatus Then _Str &= " And "
            _BlnStatus = True
            ' The list values are written into the SQL text rather than the parameter lists, each
            ' Int64 as its decimal text. For example, _lst = {5, 9, 12} yields "... in ( 5,9,12)".
            ' The first element is written before the loop so that commas go only between values.
            _Str &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746)) in ( " & _lst(0)
            For _i As Int32 = 1 To _lst.Count - 1
                _Str &= "," & _lst(_i)
            Next
            _Str &= ")"
        End If


        ' Only now is the WHERE keyword added. With no predicate, the query returns every joined
        ' row, and the parameter lists stay empty.
        If _BlnStatus Then _obj._StrSql &= " Where " & _Str

        ' Runs the assembled statement through _ReadData on the same ClsDataBase that holds the
        ' SQL text and both parameter lists. It passes a new ClstbH580HokmView and the other
        ' arguments as written, and returns that call's result directly.
        Return _obj._ReadData(New ClstbH580HokmView, ClsGlobal._TypeDataBase.None, "", False)

    End Function


End Class
