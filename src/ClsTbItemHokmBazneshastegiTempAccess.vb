''' <summary>
''' Builds parameterized SQL against table Tb63 and runs it, with one method for each kind of query:
''' search, joined view search, insert, update, several deletes, a bulk copy from Tb37 and Tb77, and
''' a prune against Tb22. Each method creates its own ClsDataBase, sets _StrSql, appends matching
''' entries to _lstParameterName and _lstParameterValue, and finishes with one call such as
''' _ReadData, _InsertData, _ExecuteData or _InsertData_Escaler. The class holds no fields, so no
''' state carries from one call to the next. In the methods that take an InfoTable, a numeric field
''' of 0 or a text field equal to String.Empty counts as absent and adds no filter, column or
''' assignment. _SearchView pairs Tb63 rows by Col704 and Col706 across Col697 values, and
''' _Delete_All_Transfer runs against the database chosen by ClsGlobal._TypeDataBase.Transfer and a
''' path.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiTempAccess

    ''' <summary>
    ''' Turns every set criterion of _info into one condition, joins them with " and " into a Where
    ''' clause on Tb63, and returns what _ReadData gives for a new
    ''' ClsTbItemHokmBazneshastegiTempData. When no criterion is set, no Where clause is added and
    ''' the query covers every row of Tb63.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbItemHokmBazneshastegiTempData.InfoTable) As ClsTbItemHokmBazneshastegiTempData
        Dim _DB As New ClsDataBase

        _DB._StrSql = " Select " & ClsTbItemHokmBazneshastegiTempData._GetSqlCommand & " From Tb63"
        ' _boolWhere records whether any condition has been written yet, so " and " goes only
        ' between conditions and never before the first one.
        Dim _strWhere As String = String.Empty
        Dim _boolWhere As Boolean = False

        With _info
            ' Zero is the "not set" value, so this search cannot match rows where Col697 = 0. The
            ' same holds for each numeric field below, and String.Empty plays that role for each
            ' text field.
            If ._CodePardakht <> 0 Then
                _boolWhere = True
                _strWhere += "Col697=@Col697"
                ' The name and the value are appended together, so each parameter name keeps the
                ' same list index as its value in every block below.
                _DB._lstParameterName.Add("@Col697")
                _DB._lstParameterValue.Add(._CodePardakht)
            End If
            If ._Fi <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col699=@Col699"
                _DB._lstParameterName.Add("@Col699")
                _DB._lstParameterValue.Add(._Fi)
            End If
            ' VB string comparison treats Nothing as equal to String.Empty, so a _Dt of Nothing is
            ' also skipped rather than bound.
            If ._Dt <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col698=@Col698"
                _DB._lstParameterName.Add("@Col698")
                _DB._lstParameterValue.Add(._Dt)
            End If

            If ._Serial <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col706=@Col706"
                _DB._lstParameterName.Add("@Col706")
                _DB._lstParameterValue.Add(._Serial)
            End If
            ' Col705 is the key that _Update, _Delete and the ID filter use to pick out a single
            ' row.
            If ._ID_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col705=@Col705"
                _DB._lstParameterName.Add("@Col705")
                _DB._lstParameterValue.Add(._ID_TbItemHokmBazneshastegiTemp)
            End If
            If ._ID_TbPrs <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col704=@Col704"
                _DB._lstParameterName.Add("@Col704")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._Score <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col700=@Col700"
                _DB._lstParameterName.Add("@Col700")
                _DB._lstParameterValue.Add(._Score)
            End If
            If ._Post <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col701=@Col701"
                _DB._lstParameterName.Add("@Col701")
                _DB._lstParameterValue.Add(._Post)
            End If
            If ._Tabaghe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col703=@Col703"
                _DB._lstParameterName.Add("@Col703")
                _DB._lstParameterValue.Add(._Tabaghe)
            End If
            If ._Rotbe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col72=@Col72"
                _DB._lstParameterName.Add("@Col72")
                _DB._lstParameterValue.Add(._Rotbe)
            End If
            If ._Raste_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col806=@Col806"
                _DB._lstParameterName.Add("@Col806")
                _DB._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeEstekhdam_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col807=@Col807"
                _DB._lstParameterName.Add("@Col807")
                _DB._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeIsar_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col808=@Col808"
                _DB._lstParameterName.Add("@Col808")
                _DB._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiTemp)
            End If
            If ._RotbeHerfei_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Col832=@Col832"
                _DB._lstParameterName.Add("@Col832")
                _DB._lstParameterValue.Add(._RotbeHerfei_TbItemHokmBazneshastegiTemp)
            End If
        End With
        ' Worked example: _CodePardakht = 3 and _Post = "p" give " Where Col697=@Col697 and
        ' Col701=@Col701", with names [@Col697, @Col701] and values [3, "p"].
        If _boolWhere = True Then
            _DB._StrSql += " Where " & _strWhere
        End If
        Return _DB._ReadData(New ClsTbItemHokmBazneshastegiTempData)
    End Function

    ''' <summary>
    ''' Builds a self-join of Tb63 under several aliases, all keyed on Col704 and Col706 and told
    ''' apart by fixed Col697 values. Filters apply only to the Tb_Shoghl alias, and the result
    ''' comes from _ReadData with a new ClsTbItemHokmBazneshastegiTempView.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbItemHokmBazneshastegiTempView.InfoTable) As ClsTbItemHokmBazneshastegiTempView
        Dim _DB As New ClsDataBase

        _DB._StrSql = " Select " & ClsTbItemHokmBazneshastegiTempView._GetSqlCommand & " From "
        ' The inner join keeps a Tb_Shoghl row (Col697 = 86) only when a Tb_Shaghel row (Col697 =
        ' 88) exists with the same Col704 and Col706. A Col704/Col706 pair that lacks either row
        ' drops out of the result.
        _DB._StrSql += "Tb63 as Tb_Shoghl"
        _DB._StrSql += " inner join "
        _DB._StrSql += "Tb63 as Tb_Shaghel"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_Shaghel.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col697 =  86 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shaghel.Col697 = 88 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_Shaghel.Col706"
        ' Each left outer join adds a row of another Col697 value for the same Col704/Col706 pair.
        ' When no such row exists, its columns come back null. When more than one matches, the
        ' Tb_Shoghl row is repeated once per match.
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_FogholadeModiriat"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeModiriat.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_FogholadeModiriat.Col697 = 87 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeModiriat.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_FogholadeSakhtiKar"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeSakhtiKar.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_FogholadeSakhtiKar.Col697 = 4 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeSakhtiKar.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_TafavotTatbigh"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbigh.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_TafavotTatbigh.Col697 = 90 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbigh.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_FogholadeShoghl"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeShoghl.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_FogholadeShoghl.Col697 = 2 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeShoghl.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_FogholadeIsargari"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeIsargari.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_FogholadeIsargari.Col697 = 91 "
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_FogholadeIsargari.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_TafavotTatbighHedeaghlAfzayesh"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col704"
        _DB._StrSql += " and "
        ' The integer is turned into the text "23" by string concatenation. The missing trailing
        ' space does no harm because the next piece starts with " and ".
        _DB._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col697 = " & 23 & ""
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighHedeaghlAfzayesh.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_TafavotTatbighIsargaran"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighIsargaran.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_TafavotTatbighIsargaran.Col697 = " & 32 & ""
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighIsargaran.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_TafavotTatbighModiriat"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighModiriat.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_TafavotTatbighModiriat.Col697 = " & 52 & ""
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_TafavotTatbighModiriat.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_AfzayeshJezeBBand11"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_AfzayeshJezeBBand11.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_AfzayeshJezeBBand11.Col697 = " & 22 & ""
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_AfzayeshJezeBBand11.Col706"
        _DB._StrSql += " left outer join "
        _DB._StrSql += "Tb63 as Tb_Shoghlherfei"
        _DB._StrSql += " on "
        _DB._StrSql += "Tb_Shoghl.Col704"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_Shoghlherfei.Col704"
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghlherfei.Col697 = " & 48 & ""
        _DB._StrSql += " and "
        _DB._StrSql += "Tb_Shoghl.Col706"
        _DB._StrSql += " = "
        _DB._StrSql += "Tb_Shoghlherfei.Col706"

        Dim _strWhere As String = String.Empty
        Dim _boolWhere As Boolean = False
        ' Every condition below refers to the Tb_Shoghl alias, so the joined aliases are never
        ' filtered directly.
        With _info

            If ._ID_TbItemHokmBazneshastegiTemp <> 0 Then
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col705=@Col705"
                _DB._lstParameterName.Add("@Col705")
                _DB._lstParameterValue.Add(._ID_TbItemHokmBazneshastegiTemp)
            End If
            ' Here _DtStart must equal Col698 exactly. _DtEnd is used only by the _update_DateEnd
            ' branch further down.
            If ._DtStart <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col698=@Col698"
                _DB._lstParameterName.Add("@Col698")
                _DB._lstParameterValue.Add(._DtStart)
            End If
            If ._Post <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col701=@Col701"
                _DB._lstParameterName.Add("@Col701")
                _DB._lstParameterValue.Add(._Post)
            End If
            If ._ID_TbPrs <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col704=@Col704"
                _DB._lstParameterName.Add("@Col704")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._Rotbe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col72=@Col72"
                _DB._lstParameterName.Add("@Col72")
                _DB._lstParameterValue.Add(._Rotbe)
            End If
            If ._Tabaghe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col703=@Col703"
                _DB._lstParameterName.Add("@Col703")
                _DB._lstParameterValue.Add(._Tabaghe)
            End If
            If ._Raste_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col806=@Col806"
                _DB._lstParameterName.Add("@Col806")
                _DB._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeEstekhdam_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col807=@Col807"
                _DB._lstParameterName.Add("@Col807")
                _DB._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeIsar_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col808=@Col808"
                _DB._lstParameterName.Add("@Col808")
                _DB._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiTemp)
            End If
            If ._RotbeHerfei_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col832=@Col832"
                _DB._lstParameterName.Add("@Col832")
                _DB._lstParameterValue.Add(._RotbeHerfei_TbItemHokmBazneshastegiTemp)
            End If

            ' This branch changes the query shape: it returns at most one row, the first Tb_Shoghl
            ' row whose Col698 is greater than _DtEnd, ordered by Col698.
            If ._selection = ClsTbItemHokmBazneshastegiTempView.Selection._update_DateEnd Then
                If _boolWhere = True Then
                    _strWhere += " and "
                End If
                _boolWhere = True
                _strWhere += "Tb_Shoghl.Col698"
                _strWhere += " > @Col698"
                _DB._lstParameterName.Add("Col698")
                _DB._lstParameterValue.Add(._DtEnd)
                ' Replace removes every "Select " in the text built so far, so the prefix added on
                ' the next line leaves exactly one "Select Top(1) " at the start.
                _DB._StrSql = _DB._StrSql.Replace("Select ", String.Empty)
                _DB._StrSql = "Select Top(1) " & _DB._StrSql
                ' The Where clause is written here because order by has to follow it. Clearing
                ' _boolWhere afterwards stops the shared step after the With block from appending
                ' a second Where.
                _DB._StrSql += " Where " & _strWhere
                ' Sorting is ascending, so Top(1) picks the smallest qualifying Col698. For
                ' example, if matching rows have Col698 values A < B < C and _DtEnd falls between
                ' A and B, the row with B is returned.
                _DB._StrSql += " order by Tb_Shoghl.Col698"
                _boolWhere = False
            End If
        End With
        ' This is reached with _boolWhere still True only when the _update_DateEnd branch did not
        ' run.
        If _boolWhere = True Then
            _DB._StrSql += " Where " & _strWhere
        End If
        Return _DB._ReadData(New ClsTbItemHokmBazneshastegiTempView)
    End Function

    ''' <summary>
    ''' Builds the column list and the value list side by side from the set fields of _info, then
    ''' returns what _InsertData gives as an Int64. Col705 and Col696 are never written by this
    ''' method.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbItemHokmBazneshastegiTempData.InfoTable) As Int64
        Dim _DB As New ClsDataBase

        _DB._StrSql = "Insert Into Tb63 ( "
        Dim _strField As String = String.Empty
        Dim _strValue As String = String.Empty
        ' _boolfield shows whether a column has already been listed, so commas go only between
        ' entries in both lists.
        Dim _boolfield As Boolean = False

        With _info

            ' The first block assigns instead of appending because both lists are still empty at
            ' this point.
            If ._CodePardakht <> 0 Then
                _boolfield = True
                _strField = "Col697"
                _strValue = "@Col697"
                _DB._lstParameterName.Add("@Col697")
                _DB._lstParameterValue.Add(._CodePardakht)
            End If
            If ._Fi <> 0 Then
                If _boolfield = True Then
                    ' The comma is added to both strings at once, which keeps the nth column lined
                    ' up with the nth value. For example, _CodePardakht = 3 and _Post = "p" give
                    ' "Insert Into Tb63 ( Col697,Col701 ) Values ( @Col697,@Col701)".
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col699"
                _strValue += "@Col699"
                _DB._lstParameterName.Add("@Col699")
                _DB._lstParameterValue.Add(._Fi)
            End If
            If ._Dt <> String.Empty Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col698"
                _strValue += "@Col698"
                _DB._lstParameterName.Add("@Col698")
                _DB._lstParameterValue.Add(._Dt)
            End If
            If ._ID_TbPrs <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col704"
                _strValue += "@Col704"
                _DB._lstParameterName.Add("@Col704")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._Score <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col700"
                _strValue += "@Col700"
                _DB._lstParameterName.Add("@Col700")
                _DB._lstParameterValue.Add(._Score)
            End If
            If ._Post <> String.Empty Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col701"
                _strValue += "@Col701"
                _DB._lstParameterName.Add("@Col701")
                _DB._lstParameterValue.Add(._Post)
            End If
            If ._Tabaghe <> String.Empty Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col703"
                _strValue += "@Col703"
                _DB._lstParameterName.Add("@Col703")
                _DB._lstParameterValue.Add(._Tabaghe)
            End If
            If ._Rotbe <> String.Empty Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col72"
                _strValue += "@Col72"
                _DB._lstParameterName.Add("@Col72")
                _DB._lstParameterValue.Add(._Rotbe)
            End If
            If ._Serial <> String.Empty Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col706"
                _strValue += "@Col706"
                _DB._lstParameterName.Add("@Col706")
                _DB._lstParameterValue.Add(._Serial)
            End If
            If ._Raste_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col806"
                _strValue += "@Col806"
                _DB._lstParameterName.Add("@Col806")
                _DB._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeEstekhdam_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col807"
                _strValue += "@Col807"
                _DB._lstParameterName.Add("@Col807")
                _DB._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeIsar_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col808"
                _strValue += "@Col808"
                _DB._lstParameterName.Add("@Col808")
                _DB._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiTemp)
            End If
            If ._RotbeHerfei_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _strField += ","
                    _strValue += ","
                End If
                _boolfield = True
                _strField += "Col832"
                _strValue += "@Col832"
                _DB._lstParameterName.Add("@Col832")
                _DB._lstParameterValue.Add(._RotbeHerfei_TbItemHokmBazneshastegiTemp)
            End If
        End With
        ' The closing ") Values (...)" part is appended only when at least one field was set.
        If _boolfield = True Then
            _DB._StrSql += _strField & " ) Values ( " & _strValue & ")"
        End If
        ' The Int64 returned is whatever _InsertData yields for the statement built above.
        Return _DB._InsertData
    End Function

    ''' <summary>
    ''' Writes one assignment per set field into "Update Tb63 Set" and limits the update to the row
    ''' whose Col705 equals _ID_TbItemHokmBazneshastegiTemp. Col705 itself is never part of the Set
    ''' list.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbItemHokmBazneshastegiTempData.InfoTable) As Boolean
        Dim _DB As New ClsDataBase

        ' Assignments are appended straight onto _StrSql with commas between them, so the
        ' statement grows in the same order as the blocks below.
        _DB._StrSql = "Update Tb63 Set "
        Dim _boolfield As Boolean = False

        With _info
            ' Because 0 and String.Empty mean "not set", this method cannot write 0 or an empty
            ' string into a column; such fields keep their stored values.
            If ._CodePardakht <> 0 Then
                _boolfield = True
                _DB._StrSql += "Col697=@Col697"
                _DB._lstParameterName.Add("@Col697")
                _DB._lstParameterValue.Add(._CodePardakht)
            End If
            If ._Fi <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col699=@Col699"
                _DB._lstParameterName.Add("@Col699")
                _DB._lstParameterValue.Add(._Fi)
            End If
            If ._Dt <> String.Empty Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col698=@Col698"
                _DB._lstParameterName.Add("@Col698")
                _DB._lstParameterValue.Add(._Dt)
            End If
            If ._ID_TbPrs <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col704=@Col704"
                _DB._lstParameterName.Add("@Col704")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._Score <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col700=@Col700"
                _DB._lstParameterName.Add("@Col700")
                _DB._lstParameterValue.Add(._Score)
            End If
            If ._Post <> String.Empty Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col701=@Col701"
                _DB._lstParameterName.Add("@Col701")
                _DB._lstParameterValue.Add(._Post)
            End If
            If ._Rotbe <> String.Empty Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col72=@Col72"
                _DB._lstParameterName.Add("@Col72")
                _DB._lstParameterValue.Add(._Rotbe)
            End If
            If ._Tabaghe <> String.Empty Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col703=@Col703"
                _DB._lstParameterName.Add("@Col703")
                _DB._lstParameterValue.Add(._Tabaghe)
            End If
            If ._Serial <> String.Empty Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col706=@Col706"
                _DB._lstParameterName.Add("@Col706")
                _DB._lstParameterValue.Add(._Serial)
            End If
            If ._Raste_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col806=@Col806"
                _DB._lstParameterName.Add("@Col806")
                _DB._lstParameterValue.Add(._Raste_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeEstekhdam_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col807=@Col807"
                _DB._lstParameterName.Add("@Col807")
                _DB._lstParameterValue.Add(._TypeEstekhdam_TbItemHokmBazneshastegiTemp)
            End If
            If ._TypeIsar_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col808=@Col808"
                _DB._lstParameterName.Add("@Col808")
                _DB._lstParameterValue.Add(._TypeIsar_TbItemHokmBazneshastegiTemp)
            End If
            If ._RotbeHerfei_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolfield = True Then
                    _DB._StrSql += ","
                End If
                _boolfield = True
                _DB._StrSql += "Col832=@Col832"
                _DB._lstParameterName.Add("@Col832")
                _DB._lstParameterValue.Add(._RotbeHerfei_TbItemHokmBazneshastegiTemp)
            End If
        End With

        ' The Where clause and its key parameter are added only after at least one assignment, and
        ' the key comes last in both parameter lists.
        If _boolfield = True Then
            _DB._StrSql = _DB._StrSql & " Where Col705=@Col705"
            _DB._lstParameterName.Add("@Col705")
            ' The ID is bound even when it is 0; the statement then targets rows whose Col705 is
            ' 0.
            _DB._lstParameterValue.Add(_info._ID_TbItemHokmBazneshastegiTemp)
            Return _DB._ExecuteData()
        End If
        ' With nothing to assign, no statement is sent. Returning Nothing from a Boolean function
        ' gives False.
        Return Nothing
    End Function

    ''' <summary>
    ''' Deletes the rows whose key Col705 equals nserial, and returns what _ExecuteData gives.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Int64) As Boolean
        Dim _DB As New ClsDataBase

        _DB._StrSql += " Delete From Tb63"
        _DB._StrSql += " Where Col705=@Col705"
        _DB._lstParameterName.Add("@Col705")
        _DB._lstParameterValue.Add(nserial)
        Return _DB._ExecuteData()
    End Function

    ''' <summary>
    ''' Deletes from Tb63 every row that meets all set criteria of info, joined with " And ". Unlike
    ''' _Search, it can also filter on Col696 through _Code but has no criteria for Col806, Col807,
    ''' Col808 or Col832.
    ''' </summary>
    Public Function _Delete_Item(ByVal info As ClsTbItemHokmBazneshastegiTempData.InfoTable) As Boolean
        Dim _DB As New ClsDataBase
        Dim _strWhere As String
        Dim _boolWhere As Boolean

        _DB._StrSql += " Delete From Tb63"

        _boolWhere = False
        _strWhere = String.Empty
        With info
            ' Col696 is reachable only through this method's criteria; _Insert and _Update never
            ' write it.
            If ._Code <> 0 Then
                _boolWhere = True
                _strWhere = "Col696=@Col696"
                _DB._lstParameterName.Add("@Col696")
                _DB._lstParameterValue.Add(._Code)
            End If

            If ._CodePardakht <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col697=@Col697"
                _DB._lstParameterName.Add("@Col697")
                _DB._lstParameterValue.Add(._CodePardakht)
            End If

            If ._Dt <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col698=@Col698"
                _DB._lstParameterName.Add("@Col698")
                _DB._lstParameterValue.Add(._Dt)
            End If

            If ._Fi <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col699=@Col699"
                _DB._lstParameterName.Add("@Col699")
                _DB._lstParameterValue.Add(._Fi)
            End If

            If ._ID_TbItemHokmBazneshastegiTemp <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col705=@Col705"
                _DB._lstParameterName.Add("@Col705")
                _DB._lstParameterValue.Add(._ID_TbItemHokmBazneshastegiTemp)
            End If

            If ._ID_TbPrs <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col704=@Col704"
                _DB._lstParameterName.Add("@Col704")
                _DB._lstParameterValue.Add(._ID_TbPrs)
            End If
            If ._Post <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col701=@Col701"
                _DB._lstParameterName.Add("@Col701")
                _DB._lstParameterValue.Add(._Post)
            End If
            If ._Rotbe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col72=@Col72"
                _DB._lstParameterName.Add("@Col72")
                _DB._lstParameterValue.Add(._Rotbe)
            End If
            If ._Score <> 0 Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col700=@Col700"
                _DB._lstParameterName.Add("@Col700")
                _DB._lstParameterValue.Add(._Score)
            End If

            If ._Serial <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col706=@Col706"
                _DB._lstParameterName.Add("@Col706")
                _DB._lstParameterValue.Add(._Serial)
            End If

            If ._Tabaghe <> String.Empty Then
                If _boolWhere = True Then
                    _strWhere += " And "
                End If
                _boolWhere = True
                _strWhere += "Col703=@Col703"
                _DB._lstParameterName.Add("@Col703")
                _DB._lstParameterValue.Add(._Tabaghe)
            End If
        End With

        ' When no criterion is set, no Where clause is appended and the Delete applies to every
        ' row of Tb63.
        If _boolWhere = True Then
            _DB._StrSql += " Where " & _strWhere
        End If
        ' The Boolean returned is whatever _ExecuteData yields for the delete.
        Return _DB._ExecuteData()
    End Function

    ''' <summary>
    ''' Fills Tb63 with distinct rows from Tb37 joined to Tb77, where both sides are narrowed to
    ''' _Nserial (Tb37.Col381 and Tb77.Col1059). It then reuses the same ClsDataBase for a count
    ''' query over Tb63 and returns that result.
    ''' </summary>
    Public Function _Insert_Prs(ByVal _Nserial As Int64) As Int64
        Dim _DB As New ClsDataBase

        ' Target columns match the Select list by position: Col697 from Col377, Col696 from
        ' Tb37.Col383, Col698 from Col378, Col699 from Col379, Col700 from Col380, Col706 from
        ' Col606, Col832 from Col832, Col704 from Col381, and Col806 to Col808 from Col803 to
        ' Col805.
        _DB._StrSql = " Insert into Tb63("
        _DB._StrSql += "Col697,"
        _DB._StrSql += "Col696,"
        _DB._StrSql += "Col698,"
        _DB._StrSql += "Col699,"
        _DB._StrSql += "Col700,"
        _DB._StrSql += "Col706,"
        _DB._StrSql += "Col832,"
        _DB._StrSql += "Col704,"
        _DB._StrSql += "Col806,"
        _DB._StrSql += "Col807,"
        _DB._StrSql += "Col808"
        _DB._StrSql += ")"
        ' Distinct drops repeated combinations produced by the join, so identical source rows are
        ' inserted only once.
        _DB._StrSql += " Select Distinct "
        ' Col377, Col379 and Col380 exist only in the Tb77 derived table, and Col378 and Col803 to
        ' Col805 only in the Tb37 one, so these names resolve without a prefix.
        _DB._StrSql += "Col377,"
        ' Col383 is qualified because both derived tables expose it, and an unqualified name would
        ' be ambiguous.
        _DB._StrSql += "Tb37.Col383,"
        _DB._StrSql += "Col378,"
        _DB._StrSql += "Col379,"
        _DB._StrSql += "Col380,"
        _DB._StrSql += "Col606,"
        _DB._StrSql += "Col832,"
        _DB._StrSql += "Col381,"
        _DB._StrSql += "Col803,"
        _DB._StrSql += "Col804,"
        _DB._StrSql += "Col805"
        ' The derived table is filtered on Col381 before the join, so only rows for _Nserial take
        ' part.
        _DB._StrSql += " From ( select "
        _DB._StrSql += "Col383,"
        _DB._StrSql += "Col378,"
        _DB._StrSql += "Col606,"
        _DB._StrSql += "Col832,"
        _DB._StrSql += "Col381,"
        _DB._StrSql += "Col803,"
        _DB._StrSql += "Col804,"
        _DB._StrSql += "Col805"
        _DB._StrSql += " From "
        _DB._StrSql += "Tb37"
        _DB._StrSql += " where "
        _DB._StrSql += "Tb37."
        _DB._StrSql += "Col381=@Col381"
        ' The same _Nserial value is bound twice, once for each derived table's filter.
        _DB._lstParameterName.Add("Col381")
        _DB._lstParameterValue.Add(_Nserial)
        _DB._StrSql += " ) as Tb37"
        _DB._StrSql += " inner join "
        _DB._StrSql += " ( select "
        _DB._StrSql += "Col377,"
        _DB._StrSql += "Col383,"
        _DB._StrSql += "Col379,"
        _DB._StrSql += "Col380,"
        _DB._StrSql += "Col1061,"
        _DB._StrSql += "Col1059"
        _DB._StrSql += " From "
        _DB._StrSql += "Tb77"
        _DB._StrSql += " where "
        _DB._StrSql += "Tb77."
        _DB._StrSql += "Col1059=@Col1059"
        _DB._lstParameterName.Add("Col1059")
        _DB._lstParameterValue.Add(_Nserial)
        _DB._StrSql += " ) as Tb77"
        ' Rows pair up only when Col606 matches Col1061, the two serial columns match, and both
        ' Col383 values are equal.
        _DB._StrSql += " on Tb37.Col606"
        _DB._StrSql += " = Tb77.Col1061"
        _DB._StrSql += " and Tb37.Col381"
        _DB._StrSql += " = Tb77.Col1059"
        _DB._StrSql += " and Tb37.Col383"
        _DB._StrSql += " = Tb77.Col383"
        ' The result of the insert statement is not used; only the count that follows is returned.
        _DB._ExecuteData()
        ' Both parameter lists are cleared so the count query carries none of the insert's
        ' parameters.
        _DB._lstParameterValue.Clear()
        _DB._lstParameterName.Clear()
        ' Count(Col705) counts non-null Col705 values across all of Tb63, not only the rows just
        ' inserted.
        _DB._StrSql = " Select Count (Col705"
        _DB._StrSql += ") From Tb63"
        Return _DB._InsertData_Escaler()
    End Function

    ''' <summary>
    ''' Deletes Tb63 rows whose Col704 does not appear in Tb22.Col170, on the database chosen by
    ''' ClsGlobal._TypeDataBase.Transfer and _strPath. Under standard SQL NOT IN rules, a single
    ''' NULL in Col170 makes the condition never true, so nothing is deleted.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _DB As New ClsDataBase

        _DB._StrSql += " Delete From Tb63"
        _DB._StrSql += " Where Col704"
        _DB._StrSql += " not in ( Select Col170 From "
        _DB._StrSql += "Tb22" & ")"
        ' Unlike the other methods, this one passes a database type and a path to _ExecuteData, so
        ' the statement runs against that target.
        Return _DB._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath)

    End Function

End Class
