' Builds one filtered SELECT over table Tb34 from the fields of a ClsTbHokms.InfoTable, runs it
' through a ClsDataBase object and returns what its _ReadData gives back. There are two parallel
' builders. One is used when the caller passes no database type and the current global database is
' Network or Local_SqlExperss; it reads and compares every column through SQL Server's
' DecryptByPassPhrase. The other compares the stored columns directly. In both, each field holding
' a non-empty or non-zero value adds an AND-joined condition to _StrWhere and a matching
' name/value pair to the object's parameter lists, and then an optional id list and a Selection
' mode add their own clauses. The Id_TbHokms condition, the WHERE keyword and any ORDER BY are
' appended last, so these steps depend on running in this order.
Partial Public Class ClsTbHokmsAccess
    ''' <summary>
    ''' بازگرداندن اطلاعات جدول بر اساس اطلاعات ورودی
    ''' </summary>
    ''' <returns>ClsTbHokms</returns>
    Public Function _Search(ByVal _info As ClsTbHokms.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _Lst As List(Of Long) = Nothing) As ClsTbHokms
        ' Obj carries the SQL text in _StrSql and two parallel lists, _lstParameterName and
        ' _lstParameterValue. Each parameterised condition below adds its name and its value
        ' together, so the two lists stay aligned index by index.
        Dim Obj As New ClsDataBase
        ' _StrWhere collects the condition text without the WHERE keyword, which is prefixed only
        ' at the end and only when _Isand is True.
        Dim _StrWhere As String = String.Empty
        ' _Isand turns True as soon as any condition is written. Each later condition tests it to
        ' decide whether it needs a leading " and ", and the final step tests it to decide whether
        ' a WHERE clause is emitted at all.
        Dim _Isand As Boolean = False
        ' _StrOrder stays empty unless the Sorted mode sets it; an empty value leaves the
        ' statement unordered.
        Dim _StrOrder As String = String.Empty
        ' Every field used below is read from _info through this With block, including _Selection,
        ' which affects individual filters as well as the final Select Case.
        With _info
            ' The encrypted path runs only when the caller passes no database type and the global
            ' current database is Network or Local_SqlExperss; an explicit type, or any other
            ' current database, sends the call to the Else branch. Each branch holds its own copy
            ' of every filter, so a field added to one branch is searchable only on that path.
            ' VB's And and Or here evaluate both sides, which is harmless because all operands are
            ' plain comparisons.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' Columns come from ClsTbHokms._GetSqlCommand with the
                ' _Select_Source_By_DecryptByPassPhrase option, while the Else branch asks for
                ' _Select_Source_By_Caption; the Serial mode later overwrites this text entirely.
                Obj._StrSql = " Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb34"
                ' Not binds more loosely than = in VB, so this reads as (DtEjra is not empty) And
                ' (Selection is None). The exact-date filter is therefore written only when no
                ' mode is set, because the modes that use DtEjra build their own date test. This
                ' also keeps @DtEjra from being added twice when SelectLastSanavat adds it. VB's =
                ' treats a Nothing string as equal to String.Empty, so a Nothing date is skipped
                ' too.
                If Not ._DtEjra = String.Empty And ._Selection = ClsTbHokms.Selection.None Then
                    ' The first possible filter never needs a leading " and ", so it only sets
                    ' _Isand.
                    _Isand = True
                    ' The helper receives the column name, the parameter name and the
                    ' _Select_Condition option. The parameter name passed here is the same text
                    ' that is added to _lstParameterName next, and that pairing is what binds the
                    ' value to the condition.
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col332", "DtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@DtEjra")
                    Obj._lstParameterValue.Add(._DtEjra)
                End If
                ' For a numeric field, comparing with Nothing in VB compares with the type's
                ' default of 0, so an id of 0 leaves this filter out.
                If Not ._Id_TbPrs = Nothing Then
                    ' Every later block follows this pattern: add " and " if a condition already
                    ' exists, mark _Isand, then append the condition and push its parameter name
                    ' and value.
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Id_TbPrs")
                    Obj._lstParameterValue.Add(._Id_TbPrs)
                End If
                ' String fields use String.Empty as their "not given" value; a Nothing string is
                ' skipped as well under VB's = operator.
                If Not ._DtSodor = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col333", "DtSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@DtSodor")
                    Obj._lstParameterValue.Add(._DtSodor)
                End If
                If Not ._DtRegister = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col990", "DtRegister", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@DtRegister")
                    Obj._lstParameterValue.Add(._DtRegister)
                End If
                ' Goroh and Goroh_Past map to different columns, Col334 and Col366, each with its
                ' own parameter, so both can be given at once and a row must match both.
                If Not ._Goroh = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col334", "Goroh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Goroh")
                    Obj._lstParameterValue.Add(._Goroh)
                End If
                If Not ._Goroh_Past = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col366", "Goroh_Past", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Goroh_Past")
                    Obj._lstParameterValue.Add(._Goroh_Past)
                End If
                If Not ._Madrak = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col337", "Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Madrak")
                    Obj._lstParameterValue.Add(._Madrak)
                End If
                If Not ._Maghta = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col339", "Maghta", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Maghta")
                    Obj._lstParameterValue.Add(._Maghta)
                End If
                ' Mah, Roz and Sal are matched as separate columns (Col343, Col344, Col342), each
                ' skipped on its own when unset. Giving only one of them matches every row holding
                ' that single value.
                If Not ._Mah = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col343", "Mah", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Mah")
                    Obj._lstParameterValue.Add(._Mah)
                End If
                If Not ._TypeEstekhdam = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col351", "TypeEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@TypeEstekhdam")
                    Obj._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If Not ._Post = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col336", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Post")
                    Obj._lstParameterValue.Add(._Post)
                End If
                If Not ._RASTEH = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col340", "RASTEH", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RASTEH")
                    Obj._lstParameterValue.Add(._RASTEH)
                End If
                If Not ._Reshte_Madrak = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col338", "Reshte_Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Reshte_Madrak")
                    Obj._lstParameterValue.Add(._Reshte_Madrak)
                End If
                If Not ._Reshteh_Shoghli = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col341", "Reshteh_Shoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Reshteh_Shoghli")
                    Obj._lstParameterValue.Add(._Reshteh_Shoghli)
                End If
                ' The field is _Rotbe, but the condition and the parameter are both named
                ' RotbeShoghli; the two spellings must stay identical for the value to reach the
                ' Col335 condition.
                If Not ._Rotbe = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col335", "RotbeShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RotbeShoghli")
                    Obj._lstParameterValue.Add(._Rotbe)
                End If
                If Not ._Roz = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col344", "Roz", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Roz")
                    Obj._lstParameterValue.Add(._Roz)
                End If
                If Not ._TypeHokm = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col345", "TypeHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@TypeHokm")
                    Obj._lstParameterValue.Add(._TypeHokm)
                End If
                If Not ._Sal = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col342", "Sal", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Sal")
                    Obj._lstParameterValue.Add(._Sal)
                End If
                ' The exact-serial filter is left out in three modes that handle Col346
                ' themselves. SelectAyandeh_After_Current_Serial and
                ' SelectLast_Before_Current_Serial_Require_Edit compare Col346 with > or <, so an
                ' equality on the same value would leave no rows. Serial mode takes a maximum over
                ' the remaining rows instead.
                If Not ._Serial = Nothing And Not ._Selection = ClsTbHokms.Selection.SelectAyandeh_After_Current_Serial And Not ._Selection = ClsTbHokms.Selection.SelectLast_Before_Current_Serial_Require_Edit And Not ._Selection = ClsTbHokms.Selection.Serial Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col346", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Serial")
                    Obj._lstParameterValue.Add(._Serial)
                End If
                ' State uses the _StateHokm._None member as its "not given" value rather than
                ' Nothing. Several modes below also write fixed state tests (= 1, = 2, <> 5), and
                ' a State filter given here is ANDed with them.
                If Not ._State = ClsGlobal._StateHokm._None Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col347", "State", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@State")
                    Obj._lstParameterValue.Add(._State)
                End If
                If Not ._SnHokm = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col349", "SnHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@SnHokm")
                    Obj._lstParameterValue.Add(._SnHokm)
                End If
                If Not ._Id_Edit = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    ' The parameter is spelled ID_Edit in both the condition and the name list,
                    ' while the field is _Id_Edit; only the two SQL-side spellings need to agree.
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col363", "ID_Edit", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@ID_Edit")
                    Obj._lstParameterValue.Add(._Id_Edit)
                End If
                If Not ._Taahol = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col348", "Taahol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Taahol")
                    Obj._lstParameterValue.Add(._Taahol)
                End If
                If Not ._SnPost = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col350", "SnPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@SnPost")
                    Obj._lstParameterValue.Add(._SnPost)
                End If
                If Not ._Vahed = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col352", "Vahed", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Vahed")
                    Obj._lstParameterValue.Add(._Vahed)
                End If
                If Not ._Mantagheh = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col353", "Mantagheh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Mantagheh")
                    Obj._lstParameterValue.Add(._Mantagheh)
                End If
                If Not ._Ostan = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col354", "Ostan", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Ostan")
                    Obj._lstParameterValue.Add(._Ostan)
                End If
                If Not ._TypeIsar = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col355", "TypeIsar", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@TypeIsar")
                    Obj._lstParameterValue.Add(._TypeIsar)
                End If
                If Not ._HozorJebhe = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col356", "HozorJebhe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@HozorJebhe")
                    Obj._lstParameterValue.Add(._HozorJebhe)
                End If
                If Not ._JanbAZI = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col357", "JanbAZI", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@JanbAZI")
                    Obj._lstParameterValue.Add(._JanbAZI)
                End If
                If Not ._Azaadegi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col358", "Azaadegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Azaadegi")
                    Obj._lstParameterValue.Add(._Azaadegi)
                End If
                If Not ._olad = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col359", "olad", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@olad")
                    Obj._lstParameterValue.Add(._olad)
                End If
                If Not ._GorohErfaghi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col362", "GorohErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@GorohErfaghi")
                    Obj._lstParameterValue.Add(._GorohErfaghi)
                End If
                If Not ._GorohTashvighi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col361", "GorohTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@GorohTashvighi")
                    Obj._lstParameterValue.Add(._GorohTashvighi)
                End If
                ' Sharh is filtered like the other strings; an empty or Nothing text adds no
                ' condition.
                If Not ._Sharh = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col360", "Sharh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Sharh")
                    Obj._lstParameterValue.Add(._Sharh)
                End If
                If Not ._Id_TbUser = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    ' As with ID_Edit, the condition and the parameter list share the spelling
                    ' ID_TbUser.
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col843", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@ID_TbUser")
                    Obj._lstParameterValue.Add(._Id_TbUser)
                End If
                If Not ._ID_TbHBedehiKosor = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@ID_TbHBedehiKosor")
                    Obj._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If Not ._StatusIsargari = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col985", "StatusIsargari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@StatusIsargari")
                    Obj._lstParameterValue.Add(._StatusIsargari)
                End If
                If Not ._NesbatByIsargar = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col984", "NesbatByIsargar", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@NesbatByIsargar")
                    Obj._lstParameterValue.Add(._NesbatByIsargar)
                End If
                If Not ._Grade = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col983", "Grade", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Grade")
                    Obj._lstParameterValue.Add(._Grade)
                End If
                If Not ._TabagheTashvighi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col982", "TabagheTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@TabagheTashvighi")
                    Obj._lstParameterValue.Add(._TabagheTashvighi)
                End If
                If Not ._RotbeHerfei = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col981", "RotbeHerfei", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RotbeHerfei")
                    Obj._lstParameterValue.Add(._RotbeHerfei)
                End If
                ' RozExp, MahExp and SalExp are three independent columns (Col980, Col979,
                ' Col978), each skipped on its own when unset.
                If Not ._RozExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col980", "RozExp", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RozExp")
                    Obj._lstParameterValue.Add(._RozExp)
                End If
                If Not ._MahExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col979", "MahExp", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@MahExp")
                    Obj._lstParameterValue.Add(._MahExp)
                End If
                If Not ._SalExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col978", "SalExp", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@SalExp")
                    Obj._lstParameterValue.Add(._SalExp)
                End If
                If Not ._RotbePast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col986", "RotbePast", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RotbePast")
                    Obj._lstParameterValue.Add(._RotbePast)
                End If
                If Not ._RotbeHerfeiPast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col987", "RotbeHerfeiPast", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RotbeHerfeiPast")
                    Obj._lstParameterValue.Add(._RotbeHerfeiPast)
                End If
                If Not ._GradePast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col988", "GradePast", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@GradePast")
                    Obj._lstParameterValue.Add(._GradePast)
                End If
                If Not ._For_TypeBedehi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2286", "For_TypeBedehi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@For_TypeBedehi")
                    Obj._lstParameterValue.Add(._For_TypeBedehi)
                End If
                If Not ._RankPast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2146", "RankPast", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@RankPast")
                    Obj._lstParameterValue.Add(._RankPast)
                End If
                ' Rank is the last per-field filter, so _Isand is already True here if any earlier
                ' field was given.
                If Not ._Rank = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2145", "Rank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Obj._lstParameterName.Add("@Rank")
                    Obj._lstParameterValue.Add(._Rank)
                End If
                ' The optional list keeps only rows whose Col364 is one of the given Long values.
                ' Nothing or an empty list adds no clause.
                If Not IsNothing(_Lst) Then
                    ' Count is converted to Boolean, so any non-zero count is True and zero skips
                    ' the block.
                    If _Lst.Count Then
                        _Isand = True
                        ' Testing _StrWhere for text gives the same result as testing _Isand,
                        ' since _Isand is set exactly when text is appended.
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        ' The values are written into the SQL as numbers, not as parameters. A
                        ' list {7, 12, 30} gives the clause Tb34.Col364 in ( 7,12,30).
                        _StrWhere &= "Tb34.Col364 in ( " & _Lst(0)
                        ' The loop starts at 1 because element 0 was written with the opening
                        ' parenthesis, so no leading comma appears.
                        For i As Integer = 1 To _Lst.Count - 1
                            _StrWhere &= "," & _Lst(i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                ' The selection mode adds one more clause on top of the field filters. None, and
                ' any value not listed, falls to Case Else and adds nothing.
                Select Case ._Selection
                    ' SelectLast returns rows of person _Id_TbPrs with state 1 whose serial equals
                    ' the highest serial among that person's state-1 rows dated on or before
                    ' _DtEjra. If two such rows share that serial, both are returned.
                    Case ClsTbHokms.Selection.SelectLast
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col364 IN "
                        _StrWhere &= " (SELECT Col364"
                        _StrWhere &= " FROM Tb34 AS Tb34_2 "
                        ' _Id_TbPrs is concatenated as a literal rather than bound, and compared
                        ' with the decrypted text of Col365. The passphrase for
                        ' DecryptByPassPhrase is ClsDataBase._Keys, written into the query text.
                        _StrWhere &= "WHERE ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365)) = " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1 & ") AND "
                        _StrWhere &= "( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346)) IN "
                        ' The decrypted serial is converted to numeric(18,0) before MAX so serials
                        ' compare as numbers; as plain text, "9" would rank above "10".
                        _StrWhere &= " ( SELECT  MAX(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346)))) AS Col346"
                        _StrWhere &= " FROM Tb34 AS Tb34_1"
                        _StrWhere &= "  WHERE ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365)) = " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1 & ") AND "
                        ' Decrypted Col332 is turned into a yyyymmdd-style number from characters
                        ' 1-4, 6-7 and 9-10 (SQL substring is 1-based). This assumes a
                        ' ten-character date with separators at positions 5 and 8.
                        _StrWhere &= "(substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),1,4)*10000 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),6,2)*100 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),9,2)<="
                        ' The same number is built in VB from the 0-based Substring positions 0, 5
                        ' and 8 of _DtEjra, and the string pieces convert to numbers implicitly.
                        ' For "1399/05/12" this gives 1399*10000 + 5*100 + 12 = 13990512. A
                        ' _DtEjra shorter than ten characters makes Substring throw
                        ' ArgumentOutOfRangeException. The four closing parentheses close the date
                        ' test, the MAX subquery, the bracketed Col346 IN test and the outer
                        ' Col364 subquery.
                        _StrWhere &= (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & "))))"
                    ' SelectLastSanavat has the same shape as SelectLast, but the latest serial is
                    ' taken among rows dated strictly before _DtEjra. The date is compared as text
                    ' through @DtEjra, which orders correctly only when both sides share the same
                    ' fixed-width format.
                    Case ClsTbHokms.Selection.SelectLastSanavat
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col364 IN "
                        _StrWhere &= " (SELECT Col364"
                        _StrWhere &= " FROM Tb34 AS Tb34_2 "
                        _StrWhere &= "  WHERE ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365))= " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1 & ") AND "
                        _StrWhere &= " (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346)) IN "
                        _StrWhere &= " ( SELECT  MAX(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346)))) AS Col346"
                        _StrWhere &= " FROM Tb34 AS Tb34_1"
                        _StrWhere &= "  WHERE ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365))= " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1 & ") AND "
                        _StrWhere &= "(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)) < @DtEjra))))"
                        ' Adding @DtEjra here does not clash with the exact-date filter, which is
                        ' written only when the mode is None.
                        Obj._lstParameterName.Add("@DtEjra")
                        Obj._lstParameterValue.Add(._DtEjra)
                    ' SelectAyandeh returns state-1 rows dated after _DtEjra, using the same
                    ' yyyymmdd number on both sides. It has no person restriction of its own, so
                    ' only a non-zero _Id_TbPrs filter above limits it to one person. With
                    ' "1399/05/12", a row dated "1399/06/01" is kept because 13990601 > 13990512.
                    Case ClsTbHokms.Selection.SelectAyandeh
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),1,4)*10000 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),6,2)*100 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),9,2)>"
                        _StrWhere &= (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & " and "
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1
                    ' This mode returns state-1 rows whose decrypted serial is above _Serial.
                    ' _Serial is concatenated as a literal, and the exact-serial filter was
                    ' skipped above for this mode.
                    Case ClsTbHokms.Selection.SelectAyandeh_After_Current_Serial
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346))>" & ._Serial & " and "
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 1
                    ' This mode mirrors the previous one: rows whose serial is below _Serial, with
                    ' state 2 instead of 1.
                    Case ClsTbHokms.Selection.SelectLast_Before_Current_Serial_Require_Edit
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346))<" & ._Serial & " and "
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 2
                    ' This mode returns state-2 rows dated on or before _DtEjra, built from the
                    ' same number as SelectLast. Because the test is <=, a row dated on _DtEjra
                    ' itself matches, and every matching row is returned, not only the highest
                    ' serial.
                    Case ClsTbHokms.Selection.SelectLast_Before_Current_DtEjra_Require_Edit
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),1,4)*10000 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),6,2)*100 +"
                        _StrWhere &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)),9,2)<="
                        _StrWhere &= (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & " and "
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) = " & 2
                    ' This mode replaces the whole select statement but keeps the WHERE text built
                    ' so far, and it leaves out rows whose Col347 is 5. This branch returns the
                    ' highest decrypted Col346, read as a number, under the alias Serial; the
                    ' plain branch returns max(Col346) under the same alias.
                    Case ClsTbHokms.Selection.Serial
                        ' The exact-serial filter was skipped above for this mode, so the maximum
                        ' is taken over all rows passing the other filters already written, plus
                        ' the Col347 test.
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col347)) <> " & 5
                        Obj._StrSql = "Select MAX(convert(numeric(18,0),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col346)))) as Serial From Tb34"
                    ' Sorted keeps an ORDER BY clause that is appended after the WHERE clause,
                    ' and leaves _Isand as it is.
                    Case ClsTbHokms.Selection.Sorted
                        ' In this branch the order uses the stored Col361 value as it is, while
                        ' the field filter on Col361 goes through the decrypt helper.
                        _StrOrder = " Order by Col361 Desc "
                    Case Else

                End Select
            Else
                ' The Else branch requests columns with the _Select_Source_By_Caption option, and
                ' each field condition compares the stored column directly with a named parameter,
                ' such as Col332=@DtEjra.
                Obj._StrSql = " Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb34"
                ' The same precedence and None-only rule as in the encrypted branch apply: the
                ' exact date filter is written only without a selection mode.
                If Not ._DtEjra = String.Empty And ._Selection = ClsTbHokms.Selection.None Then
                    _Isand = True
                    _StrWhere &= "Col332=@DtEjra"
                    Obj._lstParameterName.Add("@DtEjra")
                    Obj._lstParameterValue.Add(._DtEjra)
                End If
                ' When _Id_TbPrs is unset this filter is skipped, yet SelectLast and
                ' SelectLastSanavat below still concatenate its value into their subqueries.
                If Not ._Id_TbPrs = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col365=@Id_TbPrs"
                    Obj._lstParameterName.Add("@Id_TbPrs")
                    Obj._lstParameterValue.Add(._Id_TbPrs)
                End If
                If Not ._DtSodor = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col333=@DtSodor"
                    Obj._lstParameterName.Add("@DtSodor")
                    Obj._lstParameterValue.Add(._DtSodor)
                End If
                If Not ._DtRegister = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col990=@DtRegister"
                    Obj._lstParameterName.Add("@DtRegister")
                    Obj._lstParameterValue.Add(._DtRegister)
                End If
                If Not ._Goroh = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col334=@Goroh"
                    Obj._lstParameterName.Add("@Goroh")
                    Obj._lstParameterValue.Add(._Goroh)
                End If
                If Not ._Goroh_Past = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col366=@Goroh_Past"
                    Obj._lstParameterName.Add("@Goroh_Past")
                    Obj._lstParameterValue.Add(._Goroh_Past)
                End If
                If Not ._Madrak = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col337=@Madrak"
                    Obj._lstParameterName.Add("@Madrak")
                    Obj._lstParameterValue.Add(._Madrak)
                End If
                If Not ._Maghta = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col339=@Maghta"
                    Obj._lstParameterName.Add("@Maghta")
                    Obj._lstParameterValue.Add(._Maghta)
                End If
                If Not ._Mah = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col343=@Mah"
                    Obj._lstParameterName.Add("@Mah")
                    Obj._lstParameterValue.Add(._Mah)
                End If
                If Not ._TypeEstekhdam = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col351=@TypeEstekhdam"
                    Obj._lstParameterName.Add("@TypeEstekhdam")
                    Obj._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If Not ._Post = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col336=@Post"
                    Obj._lstParameterName.Add("@Post")
                    Obj._lstParameterValue.Add(._Post)
                End If
                If Not ._RASTEH = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col340=@RASTEH"
                    Obj._lstParameterName.Add("@RASTEH")
                    Obj._lstParameterValue.Add(._RASTEH)
                End If
                If Not ._Reshte_Madrak = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col338=@Reshte_Madrak"
                    Obj._lstParameterName.Add("@Reshte_Madrak")
                    Obj._lstParameterValue.Add(._Reshte_Madrak)
                End If
                If Not ._Reshteh_Shoghli = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col341=@Reshteh_Shoghli"
                    Obj._lstParameterName.Add("@Reshteh_Shoghli")
                    Obj._lstParameterValue.Add(._Reshteh_Shoghli)
                End If
                ' As in the encrypted branch, _Rotbe is bound under the name @RotbeShoghli, and
                ' the Col335 condition uses that same name.
                If Not ._Rotbe = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col335=@RotbeShoghli"
                    Obj._lstParameterName.Add("@RotbeShoghli")
                    Obj._lstParameterValue.Add(._Rotbe)
                End If
                If Not ._Roz = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col344=@Roz"
                    Obj._lstParameterName.Add("@Roz")
                    Obj._lstParameterValue.Add(._Roz)
                End If
                If Not ._TypeHokm = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col345=@TypeHokm"
                    Obj._lstParameterName.Add("@TypeHokm")
                    Obj._lstParameterValue.Add(._TypeHokm)
                End If
                If Not ._Sal = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col342=@Sal"
                    Obj._lstParameterName.Add("@Sal")
                    Obj._lstParameterValue.Add(._Sal)
                End If
                ' The same three modes are excluded from the exact-serial filter as in the
                ' encrypted branch, for the same reason.
                If Not ._Serial = Nothing And Not ._Selection = ClsTbHokms.Selection.SelectAyandeh_After_Current_Serial And Not ._Selection = ClsTbHokms.Selection.SelectLast_Before_Current_Serial_Require_Edit And Not ._Selection = ClsTbHokms.Selection.Serial Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col346=@Serial"
                    Obj._lstParameterName.Add("@Serial")
                    Obj._lstParameterValue.Add(._Serial)
                End If
                ' The value pushed is the _StateHokm member itself; the fixed state numbers in the
                ' modes below are written as literals instead.
                If Not ._State = ClsGlobal._StateHokm._None Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col347=@State"
                    Obj._lstParameterName.Add("@State")
                    Obj._lstParameterValue.Add(._State)
                End If
                If Not ._SnHokm = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col349=@SnHokm"
                    Obj._lstParameterName.Add("@SnHokm")
                    Obj._lstParameterValue.Add(._SnHokm)
                End If
                If Not ._Id_Edit = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col363=@ID_Edit"
                    Obj._lstParameterName.Add("@ID_Edit")
                    Obj._lstParameterValue.Add(._Id_Edit)
                End If
                If Not ._Taahol = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col348=@Taahol"
                    Obj._lstParameterName.Add("@Taahol")
                    Obj._lstParameterValue.Add(._Taahol)
                End If
                If Not ._SnPost = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col350=@SnPost"
                    Obj._lstParameterName.Add("@SnPost")
                    Obj._lstParameterValue.Add(._SnPost)
                End If
                ' Vahed, like the other string fields on this path, is an exact equality test, so
                ' only a full match selects a row.
                If Not ._Vahed = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col352=@Vahed"
                    Obj._lstParameterName.Add("@Vahed")
                    Obj._lstParameterValue.Add(._Vahed)
                End If
                If Not ._Mantagheh = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col353=@Mantagheh"
                    Obj._lstParameterName.Add("@Mantagheh")
                    Obj._lstParameterValue.Add(._Mantagheh)
                End If
                If Not ._Ostan = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col354=@Ostan"
                    Obj._lstParameterName.Add("@Ostan")
                    Obj._lstParameterValue.Add(._Ostan)
                End If
                If Not ._TypeIsar = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col355=@TypeIsar"
                    Obj._lstParameterName.Add("@TypeIsar")
                    Obj._lstParameterValue.Add(._TypeIsar)
                End If
                If Not ._HozorJebhe = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col356=@HozorJebhe"
                    Obj._lstParameterName.Add("@HozorJebhe")
                    Obj._lstParameterValue.Add(._HozorJebhe)
                End If
                If Not ._JanbAZI = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col357=@JanbAZI"
                    Obj._lstParameterName.Add("@JanbAZI")
                    Obj._lstParameterValue.Add(._JanbAZI)
                End If
                If Not ._Azaadegi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col358=@Azaadegi"
                    Obj._lstParameterName.Add("@Azaadegi")
                    Obj._lstParameterValue.Add(._Azaadegi)
                End If
                If Not ._olad = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col359=@olad"
                    Obj._lstParameterName.Add("@olad")
                    Obj._lstParameterValue.Add(._olad)
                End If
                If Not ._GorohErfaghi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col362=@GorohErfaghi"
                    Obj._lstParameterName.Add("@GorohErfaghi")
                    Obj._lstParameterValue.Add(._GorohErfaghi)
                End If
                If Not ._GorohTashvighi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col361=@GorohTashvighi"
                    Obj._lstParameterName.Add("@GorohTashvighi")
                    Obj._lstParameterValue.Add(._GorohTashvighi)
                End If
                If Not ._Sharh = String.Empty Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col360=@Sharh"
                    Obj._lstParameterName.Add("@Sharh")
                    Obj._lstParameterValue.Add(._Sharh)
                End If
                If Not ._Id_TbUser = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col843=@ID_TbUser"
                    Obj._lstParameterName.Add("@ID_TbUser")
                    Obj._lstParameterValue.Add(._Id_TbUser)
                End If
                If Not ._ID_TbHBedehiKosor = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col845=@ID_TbHBedehiKosor"
                    Obj._lstParameterName.Add("@ID_TbHBedehiKosor")
                    Obj._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If Not ._StatusIsargari = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col985=@StatusIsargari"
                    Obj._lstParameterName.Add("@StatusIsargari")
                    Obj._lstParameterValue.Add(._StatusIsargari)
                End If
                If Not ._NesbatByIsargar = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col984=@NesbatByIsargar"
                    Obj._lstParameterName.Add("@NesbatByIsargar")
                    Obj._lstParameterValue.Add(._NesbatByIsargar)
                End If
                If Not ._Grade = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col983=@Grade"
                    Obj._lstParameterName.Add("@Grade")
                    Obj._lstParameterValue.Add(._Grade)
                End If
                If Not ._TabagheTashvighi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col982=@TabagheTashvighi"
                    Obj._lstParameterName.Add("@TabagheTashvighi")
                    Obj._lstParameterValue.Add(._TabagheTashvighi)
                End If
                If Not ._RotbeHerfei = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col981=@RotbeHerfei"
                    Obj._lstParameterName.Add("@RotbeHerfei")
                    Obj._lstParameterValue.Add(._RotbeHerfei)
                End If
                If Not ._RozExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col980=@RozExp"
                    Obj._lstParameterName.Add("@RozExp")
                    Obj._lstParameterValue.Add(._RozExp)
                End If
                If Not ._MahExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col979=@MahExp"
                    Obj._lstParameterName.Add("@MahExp")
                    Obj._lstParameterValue.Add(._MahExp)
                End If
                If Not ._SalExp = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col978=@SalExp"
                    Obj._lstParameterName.Add("@SalExp")
                    Obj._lstParameterValue.Add(._SalExp)
                End If
                If Not ._RotbePast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col986=@RotbePast"
                    Obj._lstParameterName.Add("@RotbePast")
                    Obj._lstParameterValue.Add(._RotbePast)
                End If
                If Not ._RotbeHerfeiPast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col987=@RotbeHerfeiPast"
                    Obj._lstParameterName.Add("@RotbeHerfeiPast")
                    Obj._lstParameterValue.Add(._RotbeHerfeiPast)
                End If
                If Not ._GradePast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col988=@GradePast"
                    Obj._lstParameterName.Add("@GradePast")
                    Obj._lstParameterValue.Add(._GradePast)
                End If
                If Not ._For_TypeBedehi = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col2286=@For_TypeBedehi"
                    Obj._lstParameterName.Add("@For_TypeBedehi")
                    Obj._lstParameterValue.Add(._For_TypeBedehi)
                End If
                If Not ._RankPast = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col2146=@RankPast"
                    Obj._lstParameterName.Add("@RankPast")
                    Obj._lstParameterValue.Add(._RankPast)
                End If
                If Not ._Rank = Nothing Then
                    If _Isand Then _StrWhere &= " and "
                    _Isand = True
                    _StrWhere &= "Col2145=@Rank"
                    Obj._lstParameterName.Add("@Rank")
                    Obj._lstParameterValue.Add(._Rank)
                End If
                ' The id list works as in the encrypted branch; a one-element list {42} gives
                ' Tb34.Col364 in ( 42).
                If Not IsNothing(_Lst) Then
                    If _Lst.Count Then
                        _Isand = True
                        If _StrWhere <> String.Empty Then _StrWhere &= " And "
                        _StrWhere &= "Tb34.Col364 in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            _StrWhere &= "," & _Lst(i)
                        Next
                        _StrWhere &= ")"
                    End If
                End If
                ' The modes here mirror the encrypted ones, but they compare columns directly,
                ' with no numeric conversion before MAX. The MAX of Col346 therefore follows the
                ' column's own type.
                Select Case ._Selection
                    Case ClsTbHokms.Selection.SelectLast
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col364 IN "
                        _StrWhere &= " (SELECT Col364"
                        _StrWhere &= " FROM Tb34 AS Tb34_2 "
                        ' The person id and state are qualified with Tb34_2 here. The inner
                        ' subquery leaves Col365 and Col347 unqualified, and SQL resolves those to
                        ' its own FROM, Tb34_1.
                        _StrWhere &= " WHERE  Tb34_2.Col365 = " & ._Id_TbPrs
                        _StrWhere &= " and Tb34_2.Col347 = " & 1
                        _StrWhere &= " and Tb34_2.Col346 IN "
                        _StrWhere &= " ( SELECT  MAX(Col346) AS Col346"
                        _StrWhere &= " FROM Tb34 AS Tb34_1"
                        _StrWhere &= "  WHERE ( Col365 = " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(Col347 = " & 1 & ") AND "
                        _StrWhere &= "(substring(Col332,1,4)*10000 +"
                        _StrWhere &= "substring(Col332,6,2)*100 +"
                        _StrWhere &= "substring(Col332,9,2)<="
                        ' Three closing parentheses close the date test, the MAX subquery and the
                        ' outer Col364 subquery; the encrypted branch needs four because it
                        ' brackets its Col346 IN test. A _DtEjra of "1399/05/12" is written as
                        ' 13990512.
                        _StrWhere &= (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & ")))"
                    ' In this branch Col332 < @DtEjra is a text comparison. With "1399/05/12", a
                    ' row dated "1399/05/11" is kept and a row dated "1399/05/12" is not.
                    Case ClsTbHokms.Selection.SelectLastSanavat
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col364 IN "
                        _StrWhere &= " (SELECT Col364"
                        _StrWhere &= " FROM Tb34 AS Tb34_2 "
                        _StrWhere &= "  WHERE ( Col365 = " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(Col347 = " & 1 & ") AND "
                        _StrWhere &= "( Col346 IN "
                        _StrWhere &= " ( SELECT  MAX(Col346) AS Col346"
                        _StrWhere &= " FROM Tb34 AS Tb34_1"
                        _StrWhere &= "  WHERE ( Col365 = " & ._Id_TbPrs & ") AND "
                        _StrWhere &= "(Col347 = " & 1 & ") AND "
                        _StrWhere &= "(Col332 < @DtEjra))))"
                        Obj._lstParameterName.Add("@DtEjra")
                        Obj._lstParameterValue.Add(._DtEjra)
                    ' The date comparison and its number are built on one line here. With
                    ' "1399/05/12", the clause ends in >13990512 and Col347 = 1.
                    Case ClsTbHokms.Selection.SelectAyandeh
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "substring(Col332,1,4)*10000 +"
                        _StrWhere &= "substring(Col332,6,2)*100 +"
                        _StrWhere &= "substring(Col332,9,2)>" & (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & " and "
                        _StrWhere &= "Col347 = " & 1
                    ' With _Serial 15, this writes Col346>15 and Col347 = 1.
                    Case ClsTbHokms.Selection.SelectAyandeh_After_Current_Serial
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col346>" & ._Serial & " and "
                        _StrWhere &= "Col347 = " & 1
                    ' With _Serial 15, this writes Col346<15 and Col347 = 2.
                    Case ClsTbHokms.Selection.SelectLast_Before_Current_Serial_Require_Edit
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col346<" & ._Serial & " and "
                        _StrWhere &= "Col347 = " & 2
                    ' Like its encrypted twin, this keeps state-2 rows dated on or before _DtEjra,
                    ' with <= including the day itself.
                    Case ClsTbHokms.Selection.SelectLast_Before_Current_DtEjra_Require_Edit
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "substring(Col332,1,4)*10000 +"
                        _StrWhere &= "substring(Col332,6,2)*100 +"
                        _StrWhere &= "substring(Col332,9,2)<=" & (._DtEjra.Substring(0, 4) * 10000 + ._DtEjra.Substring(5, 2) * 100 + ._DtEjra.Substring(8, 2)) & " and "
                        _StrWhere &= "Col347 = " & 2
                    ' The exact-serial filter was skipped for this mode, so the maximum covers
                    ' every row passing the filters written before, excluding state 5.
                    Case ClsTbHokms.Selection.Serial
                        If _Isand Then _StrWhere &= " and "
                        _Isand = True
                        _StrWhere &= "Col347 <> " & 5
                        ' This branch uses max(Col346) directly, while the encrypted branch
                        ' takes the max of the decrypted serials.
                        Obj._StrSql = "Select max(Col346) as Serial From Tb34"
                    ' _Isand is left unchanged. With no filters at all, the statement becomes the
                    ' column list from Tb34 followed by Order by Col361 Desc, with no WHERE.
                    Case ClsTbHokms.Selection.Sorted
                        _StrOrder = " Order by Col361 Desc "
                    Case Else

                End Select
            End If
            ' This filter is applied after both branches and after the mode clause, and on the
            ' encrypted path too it compares Col364 directly with @Id_TbHokms. Col364 is the
            ' column the SelectLast subqueries return and the id list matches. Because it follows
            ' the Select Case, it also narrows the Serial mode's maximum.
            If Not ._Id_TbHokms = Nothing Then
                If _Isand Then _StrWhere &= " and "
                _Isand = True
                _StrWhere &= "Col364=@Id_TbHokms"
                Obj._lstParameterName.Add("@Id_TbHokms")
                Obj._lstParameterValue.Add(._Id_TbHokms)
            End If
            ' The Serial mode always writes its Col347 test, so it always gets a WHERE clause. A
            ' search giving only _Id_TbPrs = 12 on the plain path produces Select ... From Tb34
            ' Where Col365=@Id_TbPrs, with one parameter.
            If _Isand Then Obj._StrSql &= " Where " & _StrWhere
            ' The order clause is appended after the WHERE clause, the position SQL requires for
            ' ORDER BY.
            Obj._StrSql &= _StrOrder
            ' The statement and both parameter lists go to _ReadData along with a new ClsTbHokms,
            ' the caller's database type and path, and False. Its result is returned unchanged,
            ' and with the default None type, _ReadData also receives None.
            Return Obj._ReadData(New ClsTbHokms, _Var_TypeDataBase, _StrPath, False)
        End With
    End Function

End Class
