' Turns the filled criteria in a ClsTbH580Data.InfoTable into one parameterized SELECT on Tb69 and
' reads the matching rows into a new ClsTbH580Data through ClsDataBase._ReadData. _Search picks
' one of two parallel builders. The decrypting builder wraps columns in DecryptByPassPhrase and
' runs only when no database type is passed and _Current_DataBase is Network or Local_SqlExperss.
' The plain builder compares the stored columns. Each builder walks the same filter fields,
' appending condition text to Str_Where and a matching name and value to the _DB parameter lists,
' then lets ._Selection extend, replace or bypass that text before a single Where is attached.
Partial Public Class ClsTbH580Access


#Region "Access"


#Region "Search"
    ''' <summary>
    ''' Builds one SELECT on Tb69 from the criteria filled in _info, runs it, and returns what
    ''' _DB._ReadData gives back. Only fields holding a value add a condition, and all conditions
    ''' are joined with " and ". ._Selection can then extend the conditions, replace them, or
    ''' replace the whole statement. With no field set, no ids in _lst and Selection None, no Where
    ''' is added and every row comes back ordered by Col825.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbH580Data.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbH580Data
        ' A new ClsDataBase is created for each call, so the statement and parameter lists built
        ' here belong to this query only.
        Dim _DB As New ClsDataBase
        ' Str_Where holds only the condition text, without the word Where. It stays apart from
        ' _DB._StrSql until after the Select Case, so that a selection can clear it, extend it or
        ' leave it empty. The single check at the end then decides whether a Where clause is
        ' written at all.
        Dim Str_Where As String = String.Empty


        ' Used only as the index for the id list loop.
        Dim i As Integer
        ' BlnHasCondition records whether Str_Where already holds a condition. Every block checks it
        ' before writing " and " and sets it after appending. The first condition therefore gets
        ' no separator and each later one gets exactly one. A block that skipped either step would
        ' yield text such as "Col748=@NameCol749=@Family" or a leading " and ".
        Dim BlnHasCondition As Boolean = False

        ' Every filter reads its value through this With block, so ._Name and the rest are members
        ' of _info. A field left at its unset marker adds nothing. Depending on the field, that
        ' marker is String.Empty, 0, -1L, 0L or _StateHokm._None, and a search therefore cannot
        ' ask for the marker value itself. The one exception is the serial filter near the end,
        ' which has its own flag.
        With _info
            ' The decrypting query is used only when the caller leaves the database type at None
            ' and the current database is Network or Local_SqlExperss. Any type passed in
            ' explicitly, Network included, takes the plain branch, which compares the columns as
            ' stored.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from the data class in its DecryptByPassPhrase form,
                ' matching the decrypted comparisons used in the conditions of this branch.
                _DB._StrSql = " Select " & ClsTbH580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb69"

                'Output: Col776
                If (._Adress = String.Empty) = False Then
                    ' This is the first filter, so it sets the flag without checking it: nothing
                    ' can come before it. Every later block checks the flag before adding a
                    ' separator. If another block were moved above this one, this block would need
                    ' that check too.
                    BlnHasCondition = True
                    ' In this branch the condition text comes from _GetString_DecryptByPassPhrase,
                    ' which gets the column, the parameter name without @, and
                    ' _TypeItem._Select_Condition. Each block then adds that same name with @ to
                    ' _lstParameterName, so a rename has to change both places together.
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col776", "Address", _TypeItem._Select_Condition)
                    ' The field is spelled _Adress, while the parameter is @Address. The plain
                    ' branch binds the same @Address name to Col776.
                    _DB._lstParameterName.Add("@Address")
                    _DB._lstParameterValue.Add(._Adress)
                    ' This is the only place in the decrypting branch that writes to
                    ' _lstParameterValueType, and the first block of the plain branch is the only
                    ' other one. Every other parameter gets a name and a value but no type entry.
                    _DB._lstParameterValueType.Add("varbinary")
                End If
                'Output: Col936
                If (._Calculated_Parameter_TbH580 = String.Empty) = False Then
                    ' With only _Calculated_Parameter_TbH580 set, the flag is still False when
                    ' this check runs. Str_Where then starts directly with this condition and gets
                    ' no leading " and ".
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    ' The flag is set before the text is appended, but nothing between these steps
                    ' reads it, so swapping them inside a block would not change the result.
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col936", "Calculated_Parameter_TbH580", _TypeItem._Select_Condition)
                    ' From this block on, each filter adds its parameter name and its value in the
                    ' same step, so names and values enter their lists in the same order.
                    _DB._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    ' Only the placeholder enters Str_Where; the value itself goes into
                    ' _lstParameterValue. The condition text is the same whatever the value holds.
                    _DB._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                'Output: Col937
                If (._Current_Parameter_TbH580 = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col937", "Current_Parameter_TbH580", _TypeItem._Select_Condition)
                    ' The list entry @Current_Parameter_TbH580 must keep exactly the spelling
                    ' passed to the helper one line earlier, without the @.
                    _DB._lstParameterName.Add("@Current_Parameter_TbH580")
                    _DB._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                'Output: Col767
                If (._Bimeh = String.Empty) = False Then
                    ' Example: with _Calculated_Parameter_TbH580 "C" and _Bimeh "B" set and
                    ' nothing else, Str_Where holds the Col936 condition, " and ", then the Col767
                    ' condition. _lstParameterName then reads @Calculated_Parameter_TbH580, @Bimeh
                    ' in that order.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col767", "Bimeh", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Bimeh")
                    _DB._lstParameterValue.Add(._Bimeh)
                End If
                'Output: Col795
                If (._ID_Mantaghe = 0) = False Then
                    ' Fields tested against 0 treat 0 as unset. A region id of 0 can never be
                    ' searched for, while any other value, including a negative one, adds the
                    ' condition.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col795", "ID_Mantaghe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Mantaghe")
                    _DB._lstParameterValue.Add(._ID_Mantaghe)
                End If
                'Output: Col2157
                If (._ID_Mantaghe_Sodor = 0) = False Then
                    ' Here ID_Mantaghe_Sodor comes before ChildNo; in the plain branch it comes
                    ' after. All conditions are joined with and, so the rows matched are the same
                    ' either way, and only the order of entries in the parameter lists differs.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2157", "ID_Mantaghe_Sodor", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If
                'Output: Col967
                If (._ChildNo = 0) = False Then
                    ' A _ChildNo of 0 adds nothing, so this filter cannot pick out rows whose
                    ' Col967 is 0.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col967", "ChildNo", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ChildNo")
                    _DB._lstParameterValue.Add(._ChildNo)
                End If

                'Output: Col854
                If (._ID_TbH580_Transfer = 0) = False Then
                    ' Col854 is the column the _Last selection tests for NULL. A non-zero transfer
                    ' id here asks for that value, so rows whose Col854 is NULL drop out whenever
                    ' this filter is set.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col854", "ID_TbH580_Transfer", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbH580_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If
                'Output: Col751
                If (._CMeli = String.Empty) = False Then
                    ' The string tests use Visual Basic string equality, which treats Nothing the
                    ' same as an empty string. A field left at Nothing therefore adds no condition
                    ' here rather than raising an error.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col751", "CMeli", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CMeli")
                    _DB._lstParameterValue.Add(._CMeli)
                End If
                'Output: Col775
                If (._Cshobe = String.Empty) = False Then
                    ' Any non-empty text counts as set: a value of a single space adds a condition
                    ' that looks for a single space.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col775", "Cshobe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Cshobe")
                    _DB._lstParameterValue.Add(._Cshobe)
                End If
                'Output: Col770
                If (._DtBargharari = String.Empty) = False Then
                    ' Date fields are strings and are bound whole as the parameter value. Only
                    ' some selections below cut dates into parts. Here "1234/05/06" and "1234/5/6"
                    ' are two different values.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col770", "DtBargharari", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtBargharari")
                    _DB._lstParameterValue.Add(._DtBargharari)
                End If
                'Output: Col769
                If (._dtEjra = String.Empty) = False Then
                    ' The _Count_For_Yearly and _SelectNext cases discard this condition. Both
                    ' clear Str_Where and the lists, then add @dtEjra again with their own
                    ' substring tests on Col769.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col769", "dtEjra", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@dtEjra")
                    _DB._lstParameterValue.Add(._dtEjra)
                End If
                'Output: Col754
                If (._DtBorn = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col754", "DtBorn", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtBorn")
                    _DB._lstParameterValue.Add(._DtBorn)
                End If
                'Output: Col762
                If (._dtEstekhdam = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col762", "dtEstekhdam", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@dtEstekhdam")
                    _DB._lstParameterValue.Add(._dtEstekhdam)
                End If
                'Output: Col758
                If (._DtMadrak = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col758", "DtMadrak", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtMadrak")
                    _DB._lstParameterValue.Add(._DtMadrak)
                End If
                'Output: Col761
                If (._TypeSandoughBazneshastegi = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col761", "TypeSandoughBazneshastegi", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _DB._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                'Output: Col749
                If (._Family = String.Empty) = False Then
                    ' Example: with _Family "F" and _Name "N" set, the Family block runs first
                    ' because it comes first in the code. Str_Where therefore reads the Col749
                    ' condition, " and ", then the Col748 condition, whatever order the fields
                    ' were filled in.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col749", "Family", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Family")
                    _DB._lstParameterValue.Add(._Family)
                End If
                'Output: Col760
                If (._Isar = 0) = False Then
                    ' _Isar is tested against 0 like the other id-like fields, so only a non-zero
                    ' value filters Col760.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col760", "Isar", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Isar")
                    _DB._lstParameterValue.Add(._Isar)
                End If
                'Output: Col1044
                If (._Rank = 0) = False Then
                    ' _Rank and _GradeRotbe follow the same 0-means-unset rule. With both
                    ' non-zero, the Col1044 and Col1043 conditions are joined with and, and a row
                    ' must match both.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col1044", "Rank", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Rank")
                    _DB._lstParameterValue.Add(._Rank)
                End If
                'Output: Col1043
                If (._GradeRotbe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col1043", "GradeRotbe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@GradeRotbe")
                    _DB._lstParameterValue.Add(._GradeRotbe)
                End If
                'Output: Col756
                If (._Jensiat = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col756", "Jensiat", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Jensiat")
                    _DB._lstParameterValue.Add(._Jensiat)
                End If
                'Output: Col779
                If (._kPosti = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col779", "kPosti", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@kPosti")
                    _DB._lstParameterValue.Add(._kPosti)
                End If
                'Output: Col757
                If (._madrak = 0) = False Then
                    ' _madrak is tested against 0, while _ReshteMadrak further down is tested
                    ' against String.Empty. Each test has to keep matching the kind of value its
                    ' field holds.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col757", "madrak", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@madrak")
                    _DB._lstParameterValue.Add(._madrak)
                End If
                'Output: Col771
                If (._mBargharariHoghogh = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col771", "mBargharariHoghogh", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@mBargharariHoghogh")
                    _DB._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                'Output: Col778
                If (._Mob = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col778", "Mob", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Mob")
                    _DB._lstParameterValue.Add(._Mob)
                End If
                'Output: Col768
                If (._MsBargharari = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col768", "MsBargharari", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@MsBargharari")
                    _DB._lstParameterValue.Add(._MsBargharari)
                End If
                'Output: Col755
                If (._MSodor = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col755", "MSodor", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@MSodor")
                    _DB._lstParameterValue.Add(._MSodor)
                End If
                'Output: Col748
                If (._Name = String.Empty) = False Then
                    ' The field is ._Name and the parameter is @Name, the same in both branches.
                    ' In this branch, too, a row must match the whole value, as built by the
                    ' helper.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col748", "Name", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Name")
                    _DB._lstParameterValue.Add(._Name)
                End If
                'Output: Col772
                If (._Nbank = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col772", "Nbank", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Nbank")
                    _DB._lstParameterValue.Add(._Nbank)
                End If
                'Output: Col750
                If (._NFather = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col750", "NFather", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@NFather")
                    _DB._lstParameterValue.Add(._NFather)
                End If
                'Output: Col774
                If (._Nshobe = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col774", "Nshobe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Nshobe")
                    _DB._lstParameterValue.Add(._Nshobe)
                End If
                'Output: Co2128
                If (._ID_TbPost = 0) = False Then
                    ' The column is written Co2128, with one fewer letter than its neighbours, and
                    ' the plain branch uses the same spelling. The name has to stay as the table
                    ' has it.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Co2128", "ID_TbPost", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbPost")
                    _DB._lstParameterValue.Add(._ID_TbPost)
                End If
                'Output: Col764
                If (._Post = String.Empty) = False Then
                    ' _Post filters Col764, while _ID_TbPost above filters Co2128. The two are
                    ' independent, and setting both requires a row to match both.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col764", "Post", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Post")
                    _DB._lstParameterValue.Add(._Post)
                End If
                'Output: Col2118
                If (._CodeMSodor_Calrorio <> -1L) Then
                    ' This group uses -1L as its unset marker, so 0 is a real search value here.
                    ' _CodeMSodor_Calrorio 0 adds a condition on Col2118 bound to 0, and only -1
                    ' leaves the column unfiltered.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _DB._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                'Output: Col2116
                If (._CodeDastgah_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                            _GetString_DecryptByPassPhrase("Col2116", "CodeDastgah_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _DB._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                'Output: Col2117
                If (._CodeShahresatanMahalKhedmat_Calrorio <> -1L) Then
                    ' Like the two blocks before it, this one skips only -1L. A code of 0 still
                    ' filters Col2117.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                            _GetString_DecryptByPassPhrase("Col2117", "CodeShahresatanMahalKhedmat_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _DB._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                'Output: Col2119
                If (._CodeMadrak_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2119", "CodeMadrak_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _DB._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                'Output: Col2120
                If (._CodeReshtehMadrak_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2120", "CodeReshtehMadrak_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _DB._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                'Output: Col2306
                If (._Registered_Calrorio <> 0L) Then
                    ' Unlike the five codes above, which skip -1L, _Registered_Calrorio is unset
                    ' at 0L. A value of 0 cannot be searched for, while -1 filters Col2306.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2306", "Registered_Calrorio", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Registered_Calrorio")
                    _DB._lstParameterValue.Add(._Registered_Calrorio)
                End If
                'Output: Col763
                If (._Raste = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col763", "Raste", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Raste")
                    _DB._lstParameterValue.Add(._Raste)
                End If
                'Output: Col759
                If (._ReshteMadrak = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col759", "ReshteMadrak", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ReshteMadrak")
                    _DB._lstParameterValue.Add(._ReshteMadrak)
                End If
                'Output: Col765
                If (._Rotbe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The field is ._Rotbe but the parameter is @RotbeShoghli. The helper argument
                    ' and the list entry carry that same name, and the plain branch binds it to
                    ' Col765 the same way.
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col765", "RotbeShoghli", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@RotbeShoghli")
                    _DB._lstParameterValue.Add(._Rotbe)
                End If
                'Output: Col2131
                If (._PerfectTalent = 0) = False Then
                    ' _PerfectTalent follows the 0 rule: only a non-zero value filters Col2131.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col2131", "PerfectTalent", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@PerfectTalent")
                    _DB._lstParameterValue.Add(._PerfectTalent)
                End If
                'Output: Col781
                If (._Sabghe = 0) = False Then
                    ' A _Sabghe of 0 is treated as unset, so rows whose Col781 is 0 cannot be
                    ' asked for through this field.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col781", "Sabghe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sabghe")
                    _DB._lstParameterValue.Add(._Sabghe)
                End If
                'Output: Col753
                If (._serialSh = String.Empty) = False Then
                    ' _serialSh is tested against String.Empty and filters Col753. It is separate
                    ' from _Serial_TbH580 near the end, which filters Col825 and has its own rule.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col753", "serialSh", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@serialSh")
                    _DB._lstParameterValue.Add(._serialSh)
                End If
                'Output: Col773
                If (._ShHesab = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col773", "ShHesab", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ShHesab")
                    _DB._lstParameterValue.Add(._ShHesab)
                End If
                'Output: Col780
                If (._ShMostakhdem = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col780", "ShMostakhdem", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ShMostakhdem")
                    _DB._lstParameterValue.Add(._ShMostakhdem)
                End If
                'Output: Col752
                If (._ShSh = String.Empty) = False Then
                    ' _ShSh filters Col752 and _ShHesab filters Col773; the two are separate
                    ' fields and separate columns.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col752", "ShSh", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ShSh")
                    _DB._lstParameterValue.Add(._ShSh)
                End If
                'Output: Col766
                If (._Tabaghe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col766", "Tabaghe", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Tabaghe")
                    _DB._lstParameterValue.Add(._Tabaghe)
                End If
                'Output: Col777
                If (._Tel = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col777", "Tel", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Tel")
                    _DB._lstParameterValue.Add(._Tel)
                End If
                'Output: Col782
                If (._tedad = String.Empty) = False Then
                    ' The field is written ._tedad and the parameter @Tedad. Visual Basic
                    ' identifiers ignore case, so ._tedad and ._Tedad name the same member. The
                    ' parameter spelling is repeated in the helper call, in the list entry and in
                    ' the plain branch.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col782", "Tedad", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Tedad")
                    _DB._lstParameterValue.Add(._tedad)
                End If
                'Output: Col783
                If (._Month = 0) = False Then
                    ' _Month and _Day below filter Col783 and Col784 on their own. They are not
                    ' derived from any of the date strings above.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col783", "Month", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Month")
                    _DB._lstParameterValue.Add(._Month)
                End If
                'Output: Col784
                If (._Day = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col784", "Day", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Day")
                    _DB._lstParameterValue.Add(._Day)
                End If
                'Output: Col788
                If (._MBorn = String.Empty) = False Then
                    ' ._MBorn is bound as @Mborn. The helper argument and the list entry carry
                    ' that spelling, and the plain branch uses it for Col788 as well.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col788", "Mborn", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Mborn")
                    _DB._lstParameterValue.Add(._MBorn)
                End If
                'Output: Col789
                If (._TypeEstekhdam = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col789", "TypeEstekhdam", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TypeEstekhdam")
                    _DB._lstParameterValue.Add(._TypeEstekhdam)
                End If
                'Output: Col785
                If (._SeriHarf = String.Empty) = False Then
                    ' _SeriHarf and _SeriNumber below filter Col785 and Col786 separately. Setting
                    ' only one leaves the other column unfiltered.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col785", "SeriHarf", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SeriHarf")
                    _DB._lstParameterValue.Add(._SeriHarf)
                End If
                'Output: Col786
                If (._SeriNumber = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col786", "SeriNumber", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SeriNumber")
                    _DB._lstParameterValue.Add(._SeriNumber)
                End If
                'Output: Col796
                If (._SnDaftarKol = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col796", "SnDaftarKol", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@SnDaftarKol")
                    _DB._lstParameterValue.Add(._SnDaftarKol)
                End If
                'Output: Col790
                If (._SnForm = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The parameter is spelled Sn_Form while the field is SnForm. The plain branch
                    ' uses the same spelling for Col790, so a rename has to touch both places.
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col790", "Sn_Form", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sn_Form")
                    _DB._lstParameterValue.Add(._SnForm)
                End If
                'Output: Col791
                If (._DtForm = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The parameter is spelled Dt_Form while the field is DtForm. The plain branch
                    ' binds the same name to Col791.
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col791", "Dt_Form", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Dt_Form")
                    _DB._lstParameterValue.Add(._DtForm)
                End If
                'Output: Col793
                If (._GorohErfaghi = 0) = False Then
                    ' The two Goroh fields and _TabagheTashvighi each follow the 0 rule and filter
                    ' their own column, Col793, Col792 and Col794.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col793", "GorohErfaghi", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@GorohErfaghi")
                    _DB._lstParameterValue.Add(._GorohErfaghi)
                End If
                'Output: Col792
                If (._GorohTashvighi = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col792", "GorohTashvighi", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@GorohTashvighi")
                    _DB._lstParameterValue.Add(._GorohTashvighi)
                End If
                'Output: Col794
                If (._TabagheTashvighi = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col794", "TabagheTashvighi", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TabagheTashvighi")
                    _DB._lstParameterValue.Add(._TabagheTashvighi)
                End If
                'Output: Type_TbH580
                If (._Type_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The type is held in Col799. The _Form580 selection below filters the same
                    ' column with its own fixed list of values.
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col799", "Type_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Type_TbH580")
                    _DB._lstParameterValue.Add(._Type_TbH580)
                End If
                'Output: Col746
                If (._ID_TbPrs = 0) = False Then
                    ' The _SelectNext, _Delete, _Last and _serial cases below bind ._ID_TbPrs
                    ' again after this point. For those cases the person id has to be set, even
                    ' when no other filter is.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                'Output: Col745
                If (._ID_Log_TbH580 = 0) = False Then
                    ' A log id set here rules out the NotLogged selection below, which requires
                    ' Col745 to be NULL. With both set, no row can match.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col745", "ID_Log_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_Log_TbH580")
                    _DB._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                'Output: Col798
                If (._Status_TbH580 = _StateHokm._None) = False Then
                    ' The status filter is skipped at _StateHokm._None. The _SelectNext, _Delete
                    ' and _Last cases instead write fixed status numbers into the text after
                    ' clearing this condition.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col798", "Status_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Status_TbH580")
                    _DB._lstParameterValue.Add(._Status_TbH580)
                End If
                'Output: Col747
                If (._DtRegister_TbH580 = String.Empty) = False Then
                    ' The _Count_For_Yearly case clears this condition and then compares only the
                    ' year part of DtRegister_TbH580 against Col747.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col747", "DtRegister_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@DtRegister_TbH580")
                    _DB._lstParameterValue.Add(._DtRegister_TbH580)
                End If

                'Output: Col797
                If (._User_Modified = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col797", "User_Modified", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@User_Modified")
                    _DB._lstParameterValue.Add(._User_Modified)
                End If
                'Output: Col812
                If (._TimeRegister_TbH580 = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col812", "TimeRegister_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@TimeRegister_TbH580")
                    _DB._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                'Output: Col819
                If (._Sal_Tajil_TbH580 = 0) = False Then
                    ' The three Tajil fields are filtered independently against Col819, Col820 and
                    ' Col821. Filtering by year alone means setting only _Sal_Tajil_TbH580.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col819", "Sal_Tajil_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                'Output: Col820
                If (._Mah_Tajil_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col820", "Mah_Tajil_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                'Output: Col821
                If (._Roz_Tajil_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col821", "Roz_Tajil_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                'Output: Col822
                If (._SabegheModiriat_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col822", "Modiriat_TbH580", _TypeItem._Select_Condition)
                    ' The parameter is named Modiriat_TbH580 though the field is
                    ' _SabegheModiriat_TbH580. The plain branch binds the same name to Col822.
                    _DB._lstParameterName.Add("@Modiriat_TbH580")
                    _DB._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                'Output: Col823
                If (._Ave_TbH580 = 0) = False Then
                    ' _Ave_TbH580 and _Hogh_TbH580 are tested against 0, so a zero average or a
                    ' zero amount cannot be searched for.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col823", "Ave_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Ave_TbH580")
                    _DB._lstParameterValue.Add(._Ave_TbH580)
                End If
                'Output: Col824
                If (._Hogh_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col824", "Hogh_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Hogh_TbH580")
                    _DB._lstParameterValue.Add(._Hogh_TbH580)
                End If
                'Output: Col744
                If (._ID_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Col744 is compared as stored, without DecryptByPassPhrase, here and in the
                    ' id list below, even though this is the decrypting branch.
                    Str_Where = Str_Where & _
                        "Col744=@ID_TbH580"
                    _DB._lstParameterName.Add("@ID_TbH580")
                    _DB._lstParameterValue.Add(._ID_TbH580)
                End If
                'Output: Col825
                If (._Serial_TbH580 = 0) = False Or (._Update_Serial_TbH580 = _Updated._Yes) = True Then
                    ' Example: with _Serial_TbH580 12, the condition is always added. With 0 it is
                    ' added only when _Update_Serial_TbH580 is _Updated._Yes, and then it looks
                    ' for serial 0. With 0 and any other flag value, Col825 is left unfiltered.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col825", "Serial_TbH580", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Serial_TbH580")
                    _DB._lstParameterValue.Add(._Serial_TbH580)
                End If
                'Output: Col839
                If (._ID_TbUser = 0) = False Then
                    ' This is the last field filter. After it, Str_Where holds every field
                    ' condition in block order, and the id list and the selection below build on
                    ' that text.
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where = Str_Where & _
                        _GetString_DecryptByPassPhrase("Col839", "ID_TbUser", _TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbUser")
                    _DB._lstParameterValue.Add(._ID_TbUser)
                End If

                ' _lst is an optional list of record ids matched against Col744. Nothing and an
                ' empty list both add no condition. The ids go into the SQL text as numbers, not
                ' as parameters: for 12, 15 and 40 the text becomes "Col744 in ( 12,15,40)".
                If IsNothing(_lst) = False Then
                    ' This reads as (_lst.Count = 0) = False, so the block runs only when the list
                    ' holds at least one id. The first id is written before the loop, which is why
                    ' the loop starts at 1 and every later id is preceded by a comma.
                    If _lst.Count = 0 = False Then
                        ' " And " in capitals joins conditions exactly like " and " does, because
                        ' SQL keywords ignore case.
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        ' The & operator turns the Long id into text. For an id of 9, Str_Where
                        ' gains "Col744 in ( 9".
                        Str_Where &= "Col744 in ( " & _lst(0)
                        ' With a single id the loop runs from 1 to 0 and does nothing, which
                        ' leaves "Col744 in ( 9)" once the bracket is closed.
                        For i = 1 To _lst.Count - 1
                            Str_Where &= "," & _lst(i)
                        Next
                        Str_Where &= ")"
                    End If
                End If
                ' The cases _Count_For_Yearly, _SelectNext, _serial, _Delete and _Last replace
                ' Str_Where in this branch, so every filter built above is dropped for them. Only
                ' None, Sorted, _Form580, Logged and NotLogged keep those filters and build on
                ' them.
                Select Case ._Selection
                    Case ClsTbH580Data.Selection._Count_For_Yearly
                        ' Yearly count: the filters above are dropped, and only the year is
                        ' compared, taken as the first four characters of the stored date and of
                        ' the given one. Exactly one of dtEjra and DtRegister_TbH580 should be
                        ' set. dtEjra alone compares Col769; DtRegister_TbH580 alone compares
                        ' Col747. With both or neither set, Str_Where stays empty, no Where is
                        ' added, and every row of Tb69 comes back.
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        ' The flag is set to True even when neither date test below writes
                        ' anything. Nothing later in this case reads it, and the final check looks
                        ' only at Str_Where.
                        BlnHasCondition = True
                        ' Visual Basic And evaluates both sides. With two plain string comparisons
                        ' this has no side effect, and it behaves like AndAlso.
                        If (._dtEjra = String.Empty) = False And (._DtRegister_TbH580 = String.Empty) = True Then
                            ' With dtEjra "1234/05/06", this compares the first four characters of
                            ' the decrypted Col769 with "1234". The decrypted bytes are converted
                            ' to nvarchar(MAX) so that substring works on text.
                            Str_Where &= "substring( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)),1," & 4 & ")=" 'Date
                            Str_Where &= "substring(@dtEjra,1," & 4 & ")" 'Date
                            ' The lists were just cleared, so @dtEjra is the only parameter this
                            ' case binds.
                            _DB._lstParameterName.Add("@dtEjra")
                            _DB._lstParameterValue.Add(._dtEjra)
                        ElseIf (._dtEjra = String.Empty) = True And (._DtRegister_TbH580 = String.Empty) = False Then
                            ' Example: with DtRegister_TbH580 "1234/07/01" and dtEjra empty, rows
                            ' whose decrypted Col747 starts with "1234" come back.
                            Str_Where &= "substring( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col747)),1," & 4 & ")=" 'Date
                            Str_Where &= "substring(@DtRegister_TbH580,1," & 4 & ")" 'Date
                            _DB._lstParameterName.Add("@DtRegister_TbH580")
                            _DB._lstParameterValue.Add(._DtRegister_TbH580)
                        End If

                    Case ClsTbH580Data.Selection.None
                        ' The ORDER BY has to come after every condition. With conditions present
                        ' it goes onto Str_Where, which is placed after " Where " at the end. With
                        ' none, it goes onto the statement itself. An empty Str_Where adds no
                        ' Where clause, so an ORDER BY put there would be lost.
                        If BlnHasCondition = True Then
                            ' " order by Col825" is appended to the condition text. With Str_Where
                            ' "Col748=@Name" the statement ends " Where Col748=@Name order by
                            ' Col825", so the ORDER BY lands after every condition.
                            Str_Where &= " order by Col825"
                        Else
                            ' With no condition, the statement becomes "... From Tb69 order by
                            ' Col825", and Str_Where stays empty, so the final check adds no
                            ' Where.
                            _DB._StrSql &= " order by Col825"
                        End If
                    ' Next selection: rows of the same person (Col746) whose Col769 date is later
                    ' than ._dtEjra, limited to status 1. The filters above are dropped, so
                    ' ._ID_TbPrs and ._dtEjra are the only inputs that matter here.
                    Case ClsTbH580Data.Selection._SelectNext
                        ' Clearing both lists here drops the parameters of every filter above, so
                        ' the cleared Str_Where and the lists start empty together.
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs and "
                        ' Both dates are turned into yyyymmdd numbers before comparing: characters
                        ' 1-4 times 10000, plus characters 6-7 times 100, plus characters 9-10.
                        ' "1234/05/06" gives 1234*10000 + 5*100 + 6 = 12340506, so a later month
                        ' or day always gives a larger number. This needs fixed positions with
                        ' separators at 5 and 8; "1234/5/6" would read the wrong characters. The
                        ' arithmetic makes SQL Server convert the substrings to numbers, so a
                        ' non-digit in those positions fails the whole query.
                        Str_Where &= "substring( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)),1," & 4 & ")*10000+" 'Date
                        Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)),6,2)*100+" 'Date
                        Str_Where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col769)),9,2)>" 'Date
                        Str_Where &= "substring(@dtEjra,1," & 4 & ")*10000+  " 'Date
                        Str_Where &= "substring(@dtEjra,6,2)*100+  " 'Date
                        Str_Where &= "substring(@dtEjra,9,2) and " 'Date
                        ' The status condition in this branch's decrypting form, with the value 1
                        ' passed directly rather than as a list parameter. The plain branch uses
                        ' Col798=1 in the same case.
                        Str_Where &= _GetString_DecryptByPassPhrase("Col798", 1, _TypeItem._Select_Condition, True, "long", True)
                        ' These two parameters are added after the clear, so this case binds
                        ' exactly @ID_TbPrs and @dtEjra, whatever filters ran above.
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)
                        _DB._lstParameterName.Add("@dtEjra")
                        _DB._lstParameterValue.Add(._dtEjra)

                    ' Sorted adds nothing: the filters above stay as built, and no ORDER BY is
                    ' added for this selection.
                    Case ClsTbH580Data.Selection.Sorted

                    ' Serial count: the whole statement is replaced by a count of this person's
                    ' rows whose decrypted Col798 is not 5, returned under the name Serial_TbH580.
                    ' Str_Where is emptied, so none of the filters above reach this statement.
                    Case ClsTbH580Data.Selection._serial
                        ' Setting the flag to False has no later effect, because nothing after the
                        ' Select Case reads it.
                        BlnHasCondition = False
                        Str_Where = String.Empty
                        ' This assignment replaces the Select built at the top of the branch. The
                        ' result becomes one count column named Serial_TbH580 instead of the
                        ' table's columns.
                        _DB._StrSql = "Select Count(Col825) as Serial_TbH580 From Tb69"
                        ' The decrypted status is text and 5 is a number. SQL Server converts the
                        ' text to a number for the comparison, so a non-numeric stored status
                        ' fails the query.
                        _DB._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))<>" & 5 & ""
                        ' These parts go straight onto _StrSql and not onto Str_Where. The final
                        ' step therefore finds Str_Where empty and adds no second Where.
                        _DB._StrSql &= " and "
                        _DB._StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs_Serial"
                        ' The lists are not cleared in this case. When the id is set, the ID_TbPrs
                        ' block above has already added @ID_TbPrs, so the count binds the same id
                        ' under its own name.
                        _DB._lstParameterName.Add("@ID_TbPrs_Serial")
                        ' Example: for person 42, the statement counts the rows whose decrypted
                        ' Col746 equals 42 and whose decrypted Col798 is not 5.
                        _DB._lstParameterValue.Add(._ID_TbPrs)
                    ' Delete selection: this person's rows with status 1 whose serial is greater
                    ' than ._Serial_TbH580. The filters above are dropped. A serial of 0 takes
                    ' every status-1 row of the person.
                    Case ClsTbH580Data.Selection._Delete
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs"
                        Str_Where &= " and "
                        ' The status 1 is written into the text as a number, so the decrypted
                        ' Col798 is compared against the number 1.
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1 & ""
                        Str_Where &= " and "
                        ' The serial goes into the text as a number; for serial 7 this part reads
                        ' "...Col825))>7". The decrypted Col825 is converted to a number for the
                        ' comparison, so 10 ranks above 9 rather than below it as text would.
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))>" & ._Serial_TbH580 & ""
                        ' @ID_TbPrs is the only parameter here; the status and the serial are part
                        ' of the text.
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)

                    ' Last selection: rows of this person whose decrypted status is 5 or 0. It
                    ' also takes the highest-serial row among the person's rows with no Col854,
                    ' and the highest-serial row among the person's rows with Col854 set. The
                    ' filters above are dropped. @ID_TbPrs appears three times in the text but is
                    ' added once, since one named parameter may be referenced any number of times
                    ' in a statement.
                    Case ClsTbH580Data.Selection._Last
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        ' The "(" after "and" groups all the or-branches that follow, so the
                        ' person test applies to each of them. The matching " ) " is added last.
                        ' Without it, the later or-branches would apply to every person.
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs and ("
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 5 & " or "
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 0 & " or "
                        Str_Where &= " ( "
                        ' Col825 is decrypted and compared as a number, and Col854 and Col746
                        ' are decrypted. DecryptByPassPhrase returns NULL for a NULL input, so "is
                        ' NULL" on the decrypted Col854 matches the rows where that column is
                        ' NULL.
                        Str_Where &= "convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max(convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        ' Each subquery takes the largest numeric serial among this person's rows
                        ' in one Col854 group. The outer test then also requires the row to be in
                        ' that same group.
                        Str_Where &= ") From Tb69 Where "
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col854)) is NULL  and "
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs ) and "
                        ' Example: person rows with serial 3 and 5 where Col854 is NULL, and
                        ' serial 4 and 6 where it is set. This part takes serial 5, the next part
                        ' takes serial 6, and rows with status 5 or 0 are added to those.
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col854)) is Null ) "
                        Str_Where &= " or ( "
                        Str_Where &= "convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max(convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        Str_Where &= ") From Tb69 Where "
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col854)) is not NULL  and "
                        Str_Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746))=@ID_TbPrs ) and "
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col854)) is not Null ) "
                        Str_Where &= " ) "
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)

                    ' _Form580 keeps the filters above and adds a test that the decrypted Col799
                    ' is 1, 3 or 2. The & operator turns the integers into text, giving " in(
                    ' 1,3,2)".
                    Case ClsTbH580Data.Selection._Form580
                        ' _Form580 joins its test to the filters with " and ". Any type filter set
                        ' above must therefore also fall within 1, 3 or 2, or no row matches.
                        If BlnHasCondition = True Then
                            Str_Where &= " and "
                        End If
                        BlnHasCondition = True
                        Str_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799)) in( "
                        ' Appending the integer 1 to a string relies on Visual Basic converting it
                        ' to text, as the & on the next two lines does.
                        Str_Where &= 1
                        Str_Where &= "," & 3
                        Str_Where &= "," & 2 & ")"
                    ' Col745 is tested on the stored column before decrypting. coalesce turns a
                    ' NULL decrypt result into 0, and the decrypted value is compared as a number,
                    ' so the row needs a non-zero log id.
                    Case ClsTbH580Data.Selection.Logged
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        Str_Where &= "Col745 IS NOT NULL "
                        Str_Where &= " And "
                        ' coalesce gives a text result or the number 0, which is then compared
                        ' with 0, so SQL Server converts the decrypted text to a number. A stored
                        ' value that decrypts to non-numeric text fails the query.
                        Str_Where &= "coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)),0) <> 0 "
                    ' The stored Col745 must be NULL. coalesce then maps the NULL decrypt result
                    ' to 0, so the second condition also holds for those rows.
                    Case ClsTbH580Data.Selection.NotLogged
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        Str_Where &= "Col745 IS  NULL "
                        Str_Where &= " And "
                        ' The test is joined to the filters with " And ", so a person or date
                        ' filter above still applies. With no other filter, Str_Where begins
                        ' directly with "Col745 IS  NULL".
                        Str_Where &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)),0) = 0 "
                End Select

            Else

                ' Plain branch: every filter is "Column=@Param" on the stored value. The match is
                ' exact, so a partial name or number finds nothing.
                _DB._StrSql = " Select " & ClsTbH580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb69"


                'Output: Col776
                If (._Adress = String.Empty) = False Then
                    ' As in the other branch, the first filter sets the flag without checking it.
                    ' Address "A" alone gives Str_Where "Col776=@Address", with name list @Address
                    ' and value list "A".
                    BlnHasCondition = True
                    ' No helper is called in this branch. The condition is written directly as
                    ' "Column=@Param" against the stored column.
                    Str_Where &= "Col776=@Address"
                    _DB._lstParameterName.Add("@Address")
                    _DB._lstParameterValue.Add(._Adress)
                    ' The "varbinary" type entry is added here as well, even though the condition
                    ' compares the stored Col776 directly.
                    _DB._lstParameterValueType.Add("varbinary")
                End If
                'Output: Col936
                If (._Calculated_Parameter_TbH580 = String.Empty) = False Then
                    ' With Address and this field both set, Str_Where becomes "Col776=@Address and
                    ' Col936=@Calculated_Parameter_TbH580".
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col936=@Calculated_Parameter_TbH580"
                    _DB._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _DB._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                'Output: Col937
                If (._Current_Parameter_TbH580 = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col937=@Current_Parameter_TbH580"
                    _DB._lstParameterName.Add("@Current_Parameter_TbH580")
                    _DB._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                'Output: Col767
                If (._Bimeh = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Each string filter here produces one "Column=@Param" part. _Bimeh "B" alone
                    ' gives "Col767=@Bimeh" bound to "B".
                    Str_Where &= "Col767=@Bimeh"
                    _DB._lstParameterName.Add("@Bimeh")
                    _DB._lstParameterValue.Add(._Bimeh)
                End If
                'Output: Col795
                If (._ID_Mantaghe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' An id of 0 adds nothing, the same rule as in the decrypting branch.
                    Str_Where &= "Col795=@ID_Mantaghe"
                    _DB._lstParameterName.Add("@ID_Mantaghe")
                    _DB._lstParameterValue.Add(._ID_Mantaghe)
                End If
                'Output: Col967
                If (._ChildNo = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' ChildNo comes before ID_Mantaghe_Sodor here, the reverse of the decrypting
                    ' branch. The matched rows are the same because the conditions are joined with
                    ' and.
                    Str_Where &= "Col967=@ChildNo"
                    _DB._lstParameterName.Add("@ChildNo")
                    _DB._lstParameterValue.Add(._ChildNo)
                End If
                'Output: Col2157
                If (._ID_Mantaghe_Sodor = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2157=@ID_Mantaghe_Sodor"
                    _DB._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _DB._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If
                'Output: Col854
                If (._ID_TbH580_Transfer = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' An equality with NULL is never true in SQL, so this condition excludes every
                    ' row whose Col854 is NULL.
                    Str_Where &= "Col854=@ID_TbH580_Transfer"
                    _DB._lstParameterName.Add("@ID_TbH580_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If
                'Output: Col751
                If (._CMeli = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col751=@CMeli"
                    _DB._lstParameterName.Add("@CMeli")
                    _DB._lstParameterValue.Add(._CMeli)
                End If
                'Output: Col775
                If (._Cshobe = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col775=@Cshobe"
                    _DB._lstParameterName.Add("@Cshobe")
                    _DB._lstParameterValue.Add(._Cshobe)
                End If
                'Output: Col770
                If (._DtBargharari = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The date is compared as the whole stored string, so only identical text
                    ' matches.
                    Str_Where &= "Col770=@DtBargharari"
                    _DB._lstParameterName.Add("@DtBargharari")
                    _DB._lstParameterValue.Add(._DtBargharari)
                End If
                'Output: Col769
                If (._dtEjra = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' With dtEjra "1234/05/06", only rows whose Col769 text is exactly
                    ' "1234/05/06" match; "1234/5/6" does not.
                    Str_Where &= "Col769=@dtEjra"
                    _DB._lstParameterName.Add("@dtEjra")
                    _DB._lstParameterValue.Add(._dtEjra)
                End If
                'Output: Col754
                If (._DtBorn = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col754=@DtBorn"
                    _DB._lstParameterName.Add("@DtBorn")
                    _DB._lstParameterValue.Add(._DtBorn)
                End If
                'Output: Col762
                If (._dtEstekhdam = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col762=@dtEstekhdam"
                    _DB._lstParameterName.Add("@dtEstekhdam")
                    _DB._lstParameterValue.Add(._dtEstekhdam)
                End If
                'Output: Col758
                If (._DtMadrak = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col758=@DtMadrak"
                    _DB._lstParameterName.Add("@DtMadrak")
                    _DB._lstParameterValue.Add(._DtMadrak)
                End If
                'Output: Col761
                If (._TypeSandoughBazneshastegi = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col761=@TypeSandoughBazneshastegi"
                    _DB._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _DB._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                'Output: Col749
                If (._Family = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Two filters set, Family "F" and Name "N", give "Col749=@Family and
                    ' Col748=@Name". Family comes first because its block comes first.
                    Str_Where &= "Col749=@Family"
                    _DB._lstParameterName.Add("@Family")
                    _DB._lstParameterValue.Add(._Family)
                End If
                'Output: Col760
                If (._Isar = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' _Isar 0 is unset. Any other value adds "Col760=@Isar".
                    Str_Where &= "Col760=@Isar"
                    _DB._lstParameterName.Add("@Isar")
                    _DB._lstParameterValue.Add(._Isar)
                End If
                'Output: Col1044
                If (._Rank = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col1044=@Rank"
                    _DB._lstParameterName.Add("@Rank")
                    _DB._lstParameterValue.Add(._Rank)
                End If
                'Output: Col1043
                If (._GradeRotbe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col1043=@GradeRotbe"
                    _DB._lstParameterName.Add("@GradeRotbe")
                    _DB._lstParameterValue.Add(._GradeRotbe)
                End If
                'Output: Col756
                If (._Jensiat = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col756=@Jensiat"
                    _DB._lstParameterName.Add("@Jensiat")
                    _DB._lstParameterValue.Add(._Jensiat)
                End If
                'Output: Col779
                If (._kPosti = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col779=@kPosti"
                    _DB._lstParameterName.Add("@kPosti")
                    _DB._lstParameterValue.Add(._kPosti)
                End If
                'Output: Col757
                If (._madrak = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' _madrak is tested against 0 here too, unlike the string fields around it.
                    Str_Where &= "Col757=@madrak"
                    _DB._lstParameterName.Add("@madrak")
                    _DB._lstParameterValue.Add(._madrak)
                End If
                'Output: Col771
                If (._mBargharariHoghogh = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col771=@mBargharariHoghogh"
                    _DB._lstParameterName.Add("@mBargharariHoghogh")
                    _DB._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                'Output: Col778
                If (._Mob = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col778=@Mob"
                    _DB._lstParameterName.Add("@Mob")
                    _DB._lstParameterValue.Add(._Mob)
                End If
                'Output: Col768
                If (._MsBargharari = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col768=@MsBargharari"
                    _DB._lstParameterName.Add("@MsBargharari")
                    _DB._lstParameterValue.Add(._MsBargharari)
                End If
                'Output: Col755
                If (._MSodor = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col755=@MSodor"
                    _DB._lstParameterName.Add("@MSodor")
                    _DB._lstParameterValue.Add(._MSodor)
                End If
                'Output: Col748
                If (._Name = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The name must match exactly: "N" finds rows whose Col748 is exactly "N", not
                    ' names that start with it.
                    Str_Where &= "Col748=@Name"
                    _DB._lstParameterName.Add("@Name")
                    _DB._lstParameterValue.Add(._Name)
                End If
                'Output: Col772
                If (._Nbank = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col772=@Nbank"
                    _DB._lstParameterName.Add("@Nbank")
                    _DB._lstParameterValue.Add(._Nbank)
                End If
                'Output: Col750
                If (._NFather = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col750=@NFather"
                    _DB._lstParameterName.Add("@NFather")
                    _DB._lstParameterValue.Add(._NFather)
                End If
                'Output: Col774
                If (._Nshobe = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col774=@Nshobe"
                    _DB._lstParameterName.Add("@Nshobe")
                    _DB._lstParameterValue.Add(._Nshobe)
                End If
                'Output: Co2128
                If (._ID_TbPost = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The Co2128 spelling matches the decrypting branch.
                    Str_Where &= "Co2128=@ID_TbPost"
                    _DB._lstParameterName.Add("@ID_TbPost")
                    _DB._lstParameterValue.Add(._ID_TbPost)
                End If
                'Output: Col764
                If (._Post = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col764=@Post"
                    _DB._lstParameterName.Add("@Post")
                    _DB._lstParameterValue.Add(._Post)
                End If
                'Output: Col2118
                If (._CodeMSodor_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Here too 0 is a real search value. _CodeMSodor_Calrorio 0 adds
                    ' "Col2118=@CodeMSodor_Calrorio" bound to 0, and only -1 skips the column.
                    Str_Where &= "Col2118=@CodeMSodor_Calrorio"
                    _DB._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _DB._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                'Output: Col2116
                If (._CodeDastgah_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2116=@CodeDastgah_Calrorio"
                    _DB._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _DB._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                'Output: Col2117
                If (._CodeShahresatanMahalKhedmat_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2117=@CodeShahresatanMahalKhedmat_Calrorio"
                    _DB._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _DB._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                'Output: Col2119
                If (._CodeMadrak_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2119=@CodeMadrak_Calrorio"
                    _DB._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _DB._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                'Output: Col2120
                If (._CodeReshtehMadrak_Calrorio <> -1L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2120=@CodeReshtehMadrak_Calrorio"
                    _DB._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _DB._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                'Output: Col2306
                If (._Registered_Calrorio <> 0L) Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' This field skips at 0L, unlike the -1L fields above it, so -1 filters
                    ' Col2306 while 0 does not.
                    Str_Where &= "Col2306=@Registered_Calrorio"
                    _DB._lstParameterName.Add("@Registered_Calrorio")
                    _DB._lstParameterValue.Add(._Registered_Calrorio)
                End If
                'Output: Col763
                If (._Raste = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col763=@Raste"
                    _DB._lstParameterName.Add("@Raste")
                    _DB._lstParameterValue.Add(._Raste)
                End If
                'Output: Col759
                If (._ReshteMadrak = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col759=@ReshteMadrak"
                    _DB._lstParameterName.Add("@ReshteMadrak")
                    _DB._lstParameterValue.Add(._ReshteMadrak)
                End If
                'Output: Col765
                If (._Rotbe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The RotbeShoghli parameter name matches the decrypting branch and holds the
                    ' value of ._Rotbe.
                    Str_Where &= "Col765=@RotbeShoghli"
                    _DB._lstParameterName.Add("@RotbeShoghli")
                    _DB._lstParameterValue.Add(._Rotbe)
                End If
                'Output: Col2131
                If (._PerfectTalent = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col2131=@PerfectTalent"
                    _DB._lstParameterName.Add("@PerfectTalent")
                    _DB._lstParameterValue.Add(._PerfectTalent)
                End If
                'Output: Col781
                If (._Sabghe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col781=@Sabghe"
                    _DB._lstParameterName.Add("@Sabghe")
                    _DB._lstParameterValue.Add(._Sabghe)
                End If
                'Output: Col753
                If (._serialSh = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' _serialSh filters Col753 as text. The numeric serial on Col825 comes later
                    ' with its own flag.
                    Str_Where &= "Col753=@serialSh"
                    _DB._lstParameterName.Add("@serialSh")
                    _DB._lstParameterValue.Add(._serialSh)
                End If
                'Output: Col773
                If (._ShHesab = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col773=@ShHesab"
                    _DB._lstParameterName.Add("@ShHesab")
                    _DB._lstParameterValue.Add(._ShHesab)
                End If
                'Output: Col780
                If (._ShMostakhdem = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col780=@ShMostakhdem"
                    _DB._lstParameterName.Add("@ShMostakhdem")
                    _DB._lstParameterValue.Add(._ShMostakhdem)
                End If
                'Output: Col752
                If (._ShSh = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col752=@ShSh"
                    _DB._lstParameterName.Add("@ShSh")
                    _DB._lstParameterValue.Add(._ShSh)
                End If
                'Output: Col766
                If (._Tabaghe = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col766=@Tabaghe"
                    _DB._lstParameterName.Add("@Tabaghe")
                    _DB._lstParameterValue.Add(._Tabaghe)
                End If
                'Output: Col777
                If (._Tel = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col777=@Tel"
                    _DB._lstParameterName.Add("@Tel")
                    _DB._lstParameterValue.Add(._Tel)
                End If
                'Output: Col782
                If (._tedad = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' @Tedad carries the value of ._tedad, the same spelling as the decrypting
                    ' branch.
                    Str_Where &= "Col782=@Tedad"
                    _DB._lstParameterName.Add("@Tedad")
                    _DB._lstParameterValue.Add(._tedad)
                End If
                'Output: Col783
                If (._Month = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col783=@Month"
                    _DB._lstParameterName.Add("@Month")
                    _DB._lstParameterValue.Add(._Month)
                End If
                'Output: Col784
                If (._Day = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col784=@Day"
                    _DB._lstParameterName.Add("@Day")
                    _DB._lstParameterValue.Add(._Day)
                End If
                'Output: Col788
                If (._MBorn = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' @Mborn carries ._MBorn, the same spelling as the decrypting branch.
                    Str_Where &= "Col788=@Mborn"
                    _DB._lstParameterName.Add("@Mborn")
                    _DB._lstParameterValue.Add(._MBorn)
                End If
                'Output: Col789
                If (._TypeEstekhdam = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col789=@TypeEstekhdam"
                    _DB._lstParameterName.Add("@TypeEstekhdam")
                    _DB._lstParameterValue.Add(._TypeEstekhdam)
                End If
                'Output: Col785
                If (._SeriHarf = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col785=@SeriHarf"
                    _DB._lstParameterName.Add("@SeriHarf")
                    _DB._lstParameterValue.Add(._SeriHarf)
                End If
                'Output: Col786
                If (._SeriNumber = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col786=@SeriNumber"
                    _DB._lstParameterName.Add("@SeriNumber")
                    _DB._lstParameterValue.Add(._SeriNumber)
                End If
                'Output: Col796
                If (._SnDaftarKol = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col796=@SnDaftarKol"
                    _DB._lstParameterName.Add("@SnDaftarKol")
                    _DB._lstParameterValue.Add(._SnDaftarKol)
                End If
                'Output: Col790
                If (._SnForm = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' @Sn_Form carries ._SnForm, the same spelling the decrypting branch passes to
                    ' its helper.
                    Str_Where &= "Col790=@Sn_Form"
                    _DB._lstParameterName.Add("@Sn_Form")
                    _DB._lstParameterValue.Add(._SnForm)
                End If
                'Output: Col791
                If (._DtForm = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' @Dt_Form carries ._DtForm, the same spelling as the decrypting branch.
                    Str_Where &= "Col791=@Dt_Form"
                    _DB._lstParameterName.Add("@Dt_Form")
                    _DB._lstParameterValue.Add(._DtForm)
                End If
                'Output: Col793
                If (._GorohErfaghi = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col793=@GorohErfaghi"
                    _DB._lstParameterName.Add("@GorohErfaghi")
                    _DB._lstParameterValue.Add(._GorohErfaghi)
                End If
                'Output: Col792
                If (._GorohTashvighi = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col792=@GorohTashvighi"
                    _DB._lstParameterName.Add("@GorohTashvighi")
                    _DB._lstParameterValue.Add(._GorohTashvighi)
                End If
                'Output: Col794
                If (._TabagheTashvighi = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col794=@TabagheTashvighi"
                    _DB._lstParameterName.Add("@TabagheTashvighi")
                    _DB._lstParameterValue.Add(._TabagheTashvighi)
                End If
                'Output: Type_TbH580
                If (._Type_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' If _Type_TbH580 is 4 and the selection is _Form580, the text reads
                    ' "Col799=@Type_TbH580 and Col799 in (1,3,2)", which no row can satisfy.
                    Str_Where &= "Col799=@Type_TbH580"
                    _DB._lstParameterName.Add("@Type_TbH580")
                    _DB._lstParameterValue.Add(._Type_TbH580)
                End If
                'Output: Col746
                If (._ID_TbPrs = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The _SelectNext, _Delete, _Last and _serial cases below bind ._ID_TbPrs
                    ' again after this point.
                    Str_Where &= "Col746=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(._ID_TbPrs)
                End If
                'Output: Col745
                If (._ID_Log_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' A log id set here together with NotLogged leaves only rows whose Col745 is
                    ' both that id and NULL or 0. With a non-zero id, no row matches.
                    Str_Where &= "Col745=@ID_Log_TbH580"
                    _DB._lstParameterName.Add("@ID_Log_TbH580")
                    _DB._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                'Output: Col798
                If (._Status_TbH580 = _StateHokm._None) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Skipped at _StateHokm._None. Some selections below replace this with fixed
                    ' status numbers.
                    Str_Where &= "Col798=@Status_TbH580"
                    _DB._lstParameterName.Add("@Status_TbH580")
                    _DB._lstParameterValue.Add(._Status_TbH580)
                End If
                'Output: Col747
                If (._DtRegister_TbH580 = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' _Count_For_Yearly clears this and compares only the first four characters of
                    ' Col747.
                    Str_Where &= "Col747=@DtRegister_TbH580"
                    _DB._lstParameterName.Add("@DtRegister_TbH580")
                    _DB._lstParameterValue.Add(._DtRegister_TbH580)
                End If


                'Output: Col797
                If (._User_Modified = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col797=@User_Modified"
                    _DB._lstParameterName.Add("@User_Modified")
                    _DB._lstParameterValue.Add(._User_Modified)
                End If
                'Output: Col812
                If (._TimeRegister_TbH580 = String.Empty) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col812=@TimeRegister_TbH580"
                    _DB._lstParameterName.Add("@TimeRegister_TbH580")
                    _DB._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                'Output: Col819
                If (._Sal_Tajil_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' The Tajil year, month and day are separate columns, each filtered only when
                    ' non-zero.
                    Str_Where &= "Col819=@Sal_Tajil_TbH580"
                    _DB._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                'Output: Col820
                If (._Mah_Tajil_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col820=@Mah_Tajil_TbH580"
                    _DB._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                'Output: Col821
                If (._Roz_Tajil_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col821=@Roz_Tajil_TbH580"
                    _DB._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _DB._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                'Output: Col822
                If (._SabegheModiriat_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' @Modiriat_TbH580 carries ._SabegheModiriat_TbH580, the same name the
                    ' decrypting branch binds to Col822.
                    Str_Where &= "Col822=@Modiriat_TbH580"
                    _DB._lstParameterName.Add("@Modiriat_TbH580")
                    _DB._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                'Output: Col823
                If (._Ave_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col823=@Ave_TbH580"
                    _DB._lstParameterName.Add("@Ave_TbH580")
                    _DB._lstParameterValue.Add(._Ave_TbH580)
                End If
                'Output: Col824
                If (._Hogh_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    Str_Where &= "Col824=@Hogh_TbH580"
                    _DB._lstParameterName.Add("@Hogh_TbH580")
                    _DB._lstParameterValue.Add(._Hogh_TbH580)
                End If
                'Output: Col744
                If (._ID_TbH580 = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' This filter and the id list below can both be set. For example, ID 5 with
                    ' list 3 and 4 gives "Col744=@ID_TbH580 And Col744 in ( 3,4)", which no row
                    ' can satisfy.
                    Str_Where &= "Col744=@ID_TbH580"
                    _DB._lstParameterName.Add("@ID_TbH580")
                    _DB._lstParameterValue.Add(._ID_TbH580)
                End If
                'Output: Col825
                If (._Serial_TbH580 = 0) = False Or (._Update_Serial_TbH580 = _Updated._Yes) = True Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' Serial 0 with _Update_Serial_TbH580 at _Updated._Yes gives
                    ' "Col825=@Serial_TbH580" bound to 0. Serial 0 without the flag adds nothing.
                    Str_Where &= "Col825=@Serial_TbH580"
                    _DB._lstParameterName.Add("@Serial_TbH580")
                    _DB._lstParameterValue.Add(._Serial_TbH580)
                End If
                'Output: Col839
                If (._ID_TbUser = 0) = False Then
                    If BlnHasCondition = True Then
                        Str_Where &= " and "
                    End If
                    BlnHasCondition = True
                    ' This is the last field filter of this branch; the id list and the selection
                    ' follow.
                    Str_Where &= "Col839=@ID_TbUser"
                    _DB._lstParameterName.Add("@ID_TbUser")
                    _DB._lstParameterValue.Add(._ID_TbUser)
                End If

                ' Same id list as above: Nothing or empty adds nothing, and the ids are written
                ' into the text as numbers.
                If IsNothing(_lst) = False Then
                    If _lst.Count = 0 = False Then
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        ' For ids 12 and 15 the text becomes "Col744 in ( 12,15)", and the values
                        ' are part of the text rather than parameters.
                        Str_Where &= "Col744 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            Str_Where &= "," & _lst(i)
                        Next
                        Str_Where &= ")"
                    End If
                End If
                ' In this branch _Count_For_Yearly, _SelectNext, _Delete and _Last drop the
                ' filters built above, while _serial keeps them as part of the count.
                Select Case ._Selection
                    Case ClsTbH580Data.Selection._Count_For_Yearly
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        ' As in the other branch, setting the flag has no further effect, and an
                        ' empty Str_Where leads to no Where at all.
                        BlnHasCondition = True
                        If (._dtEjra = String.Empty) = False And (._DtRegister_TbH580 = String.Empty) = True Then
                            ' Same year test on the stored text. dtEjra "1234/05/06" compares
                            ' "1234" with the first four characters of each row's Col769.
                            Str_Where &= "substring(Col769," & 1 & "," & 4 & ")=" 'Date
                            ' With dtEjra "1234/05/06", this compares the first four characters of
                            ' each row's Col769 with "1234".
                            Str_Where &= "substring(@dtEjra," & 1 & "," & 4 & ")" 'Date
                            _DB._lstParameterName.Add("@dtEjra")
                            _DB._lstParameterValue.Add(._dtEjra)
                        ElseIf (._dtEjra = String.Empty) = True And (._DtRegister_TbH580 = String.Empty) = False Then
                            ' Only reached when DtRegister_TbH580 is set and dtEjra is empty. With
                            ' both set, or neither, the statement has no condition.
                            Str_Where &= "substring( Col747," & 1 & "," & 4 & ")=" 'Date
                            Str_Where &= "substring(@DtRegister_TbH580," & 1 & "," & 4 & ")" 'Date
                            _DB._lstParameterName.Add("@DtRegister_TbH580")
                            _DB._lstParameterValue.Add(._DtRegister_TbH580)
                        End If

                    ' As above, the ORDER BY goes onto Str_Where only when there is a condition,
                    ' so it lands after the Where clause.
                    Case ClsTbH580Data.Selection.None
                        ' The ORDER BY goes onto Str_Where only when a condition exists, so it
                        ' lands after the Where clause.
                        If BlnHasCondition = True Then
                            Str_Where &= " order by Col825"
                        Else
                            ' With no filters, the statement becomes "... From Tb69 order by
                            ' Col825".
                            _DB._StrSql &= " order by Col825"
                        End If
                    ' Same selection as in the decrypting branch, on the stored columns. The
                    ' filters above are dropped, and the person, the date and status 1 are the
                    ' only conditions.
                    Case ClsTbH580Data.Selection._SelectNext
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        ' The spaces around = in "Col746 = @ID_TbPrs" make no difference to SQL.
                        Str_Where &= "Col746 = @ID_TbPrs and "
                        ' Same yyyymmdd arithmetic on the stored Col769 text. A row holding
                        ' "1234/05/07" (12340507) follows a given "1234/05/06" (12340506).
                        Str_Where &= "substring(Col769," & 1 & "," & 4 & ")*10000+" 'Date
                        Str_Where &= "substring(Col769," & 6 & "," & 2 & ")*100+" 'Date
                        Str_Where &= "substring(Col769," & 9 & "," & 2 & ")>" 'Date
                        Str_Where &= "substring(@dtEjra," & 1 & "," & 4 & ")*10000+" 'Date
                        Str_Where &= "substring(@dtEjra," & 6 & "," & 2 & ")*100+" 'Date
                        Str_Where &= "substring(@dtEjra," & 9 & "," & 2 & ")" 'Date
                        Str_Where &= " and "
                        ' The & turns 1 into text, giving "Col798=1" with no parameter.
                        Str_Where &= "Col798=" & 1
                        ' As in the decrypting branch, exactly @ID_TbPrs and @dtEjra are bound
                        ' after the clear.
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)
                        _DB._lstParameterName.Add("@dtEjra")
                        _DB._lstParameterValue.Add(._dtEjra)

                    ' The count replaces the select list, but in this branch the filters built
                    ' above are kept. They are appended with " and ", and their parameters stay in
                    ' the lists to serve their placeholders. Str_Where is then emptied so the
                    ' final step adds no second Where. With only ._Name set, the statement ends
                    ' "...Col746=@ID_TbPrs_Serial and Col748=@Name".
                    Case ClsTbH580Data.Selection._serial
                        ' The flag is no longer read after this point; the count is assembled
                        ' directly on _StrSql.
                        BlnHasCondition = False
                        ' The select list built above is discarded. Only the count of the person's
                        ' rows whose status is not 5 is read.
                        _DB._StrSql = "Select Count(Col825) as Serial_TbH580 From Tb69"
                        ' The status 5 is written into the text, giving " where Col798<>5".
                        _DB._StrSql &= " where Col798<>" & 5 & ""
                        _DB._StrSql &= " and "
                        _DB._StrSql &= "Col746=@ID_TbPrs_Serial"
                        ' The person id is bound under its own name, @ID_TbPrs_Serial, so it does
                        ' not clash with @ID_TbPrs, which the filter above may already have added.
                        _DB._lstParameterName.Add("@ID_TbPrs_Serial")
                        _DB._lstParameterValue.Add(._ID_TbPrs)
                        ' IIf checks Str_Where: when it is empty, nothing is added. Otherwise "
                        ' and " and the filters are appended to the count's own where.
                        _DB._StrSql &= IIf(Str_Where = String.Empty, "", " and " & Str_Where)
                        ' Emptying Str_Where here is what keeps the final step from adding " Where
                        ' " a second time.
                        Str_Where = String.Empty
                    ' This person's rows with status 1 and a serial above ._Serial_TbH580, with
                    ' the filters above dropped.
                    Case ClsTbH580Data.Selection._Delete
                        ' The clear removes every filter parameter above. This case then binds
                        ' only @ID_TbPrs.
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        Str_Where &= "Col746=@ID_TbPrs"
                        Str_Where &= " and "
                        ' Status 1 is written into the text as "Col798=1".
                        Str_Where &= "Col798=" & 1 & ""
                        Str_Where &= " and "
                        ' The serial is written as a number: serial 7 gives "Col825>7", and serial
                        ' 0 takes every status-1 row of the person.
                        Str_Where &= "Col825>" & ._Serial_TbH580 & ""
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)

                    ' Last, on stored values: rows of this person with status 5 or 0. It also
                    ' takes the highest-serial row among the person's rows with no Col854, and
                    ' every row of the person with Col854 set.
                    Case ClsTbH580Data.Selection._Last
                        _DB._lstParameterName.Clear()
                        _DB._lstParameterValue.Clear()
                        Str_Where = String.Empty
                        BlnHasCondition = True
                        ' The "(" groups the or-branches under the person test. It is closed by
                        ' the " ) " added at the end.
                        Str_Where &= "Col746=@ID_TbPrs and ("
                        Str_Where &= "Col798=" & 5 & " or "
                        Str_Where &= "Col798=" & 0 & " or "
                        Str_Where &= " ( "
                        ' Max(Col825) works on the stored values directly, without the bigint
                        ' conversion the decrypting branch needs.
                        Str_Where &= "Col825 in (Select Max(Col825"
                        Str_Where &= ") From Tb69 Where "
                        Str_Where &= "Col854 is NULL  and "
                        Str_Where &= "Col746= @ID_TbPrs ) and "
                        Str_Where &= "Col854 is Null ) "
                        Str_Where &= " or ( "
                        ' This subquery has no Max, so it returns every serial of the person's
                        ' rows whose Col854 is set.
                        Str_Where &= "Col825 in (Select Col825"
                        Str_Where &= " From Tb69 Where "
                        Str_Where &= "Col854 is not NULL  and "
                        Str_Where &= "Col746 = @ID_TbPrs ) and "
                        Str_Where &= "Col854 is not Null ) "
                        Str_Where &= " ) "
                        _DB._lstParameterName.Add("@ID_TbPrs")
                        _DB._lstParameterValue.Add(._ID_TbPrs)

                    ' _Form580 keeps the filters and adds its type test with " and ".
                    Case ClsTbH580Data.Selection._Form580
                        If BlnHasCondition = True Then
                            Str_Where &= " and "
                        End If
                        BlnHasCondition = True
                        ' Same fixed list as the decrypting branch, on the stored Col799: 1, 3 or
                        ' 2.
                        Str_Where &= "Col799 in ("
                        ' The integer is converted to text when appended, giving "Col799 in
                        ' (1,3,2)".
                        Str_Where &= 1
                        Str_Where &= "," & 3
                        Str_Where &= "," & 2 & ")"
                    ' Col745 <> 0 is not true for NULL in SQL, so together with IS NOT NULL the
                    ' row needs a stored, non-zero log id.
                    Case ClsTbH580Data.Selection.Logged
                        ' Logged keeps the filters and adds its test with " And ".
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        Str_Where &= "Col745 IS NOT NULL "
                        Str_Where &= " And "
                        ' Example: a row with Col745 7 passes, while a row with 0 or NULL does
                        ' not.
                        Str_Where &= "Col745 <> 0 "
                    Case ClsTbH580Data.Selection.NotLogged
                        If BlnHasCondition = True Then
                            Str_Where &= " And "
                        End If
                        BlnHasCondition = True
                        ' The parentheses keep the Or inside this test. Without them, "... and
                        ' Col745 IS NULL Or Col745 = 0" would let any row with Col745 0 through,
                        ' whatever the other filters say.
                        Str_Where &= "(Col745 IS  NULL "
                        Str_Where &= " Or "
                        Str_Where &= "Col745 = 0) "
                End Select
            End If

            ' " Where " is added only when Str_Where holds text. The None case relies on this to
            ' place its ORDER BY, and so does _serial, which writes its own where into _StrSql and
            ' leaves Str_Where empty.
            If Not Str_Where = String.Empty Then _DB._StrSql &= " Where " & Str_Where
        End With

        ' The caller's type and path are passed on as given, None included, with False as the last
        ' argument. The rows are read into a new ClsTbH580Data.
        Return _DB._ReadData(New ClsTbH580Data, _Var_TypeDataBase, _StrPath, False)

    End Function
#End Region

#End Region

End Class
