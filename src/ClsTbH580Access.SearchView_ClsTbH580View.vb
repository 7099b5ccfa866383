' Builds and runs one parameterized SELECT that finds rows in Tb69 matching the filled-in fields
' of an info object and returns them as a ClsTbH580View. ClsGlobal._Current_DataBase picks one of
' two complete SQL builders. For Network or Local_SqlExperss, Tb69 conditions come from
' ClsGlobal._GetString_DecryptByPassPhrase, and the person-list filter and post join decrypt their
' columns inline. Otherwise plain 'column=@parameter' text is used. In both builders, condition
' text collects in one string while parameter names and values are added to the ClsDataBase lists
' in step; the Tb69 subquery is then joined to Tb22 and Tb102 subqueries and handed to _ReadData.
Partial Public Class ClsTbH580Access
    ''' <summary>
    ''' Searches decree records in Tb69 using every criterion set in _info, all joined with AND.
    ''' An empty string, 0, -1 for the _Calrorio codes, or _None for the enums leaves a criterion
    ''' out. Each matching record is inner-joined to its person in Tb22 and left-joined to its
    ''' post in Tb102. _lst limits the result to the given record ids and _lst_Prs to the given
    ''' person ids. The rows are read into a new ClsTbH580View.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbH580View.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _lst_Prs As List(Of Long) = Nothing) As ClsTbH580View
        ' One ClsDataBase per call carries the SQL text in _StrSql and the parameters in
        ' _lstParameterName and _lstParameterValue. The two lists are matched by position, so
        ' every Add to one list below is paired with an Add to the other, in the same order.
        ' Parameters from one call cannot reach another call.
        Dim _Class As New ClsDataBase
        ' Collects the condition text of whichever subquery is being built. It is filled for the
        ' Tb69 subquery and emptied once that Where is written. It is then filled again for the
        ' Tb22 subquery, so the two filters never mix.
        Dim _Where As String = String.Empty
        ' Becomes True as soon as any condition is appended and is never set back to False. It
        ' decides whether a following Tb69 condition needs a leading ' and '. At the end it also
        ' decides whether ' Order by Serial_TbH580' is appended; the Tb22 person filters set it as
        ' well.
        Dim _And As Boolean = False
        ' A field only becomes a condition when it differs from its 'not set' value. A number left
        ' at 0 therefore adds nothing, so a search for the value 0 itself cannot be written
        ' through these fields. For example, ChildNo equal to 0 cannot be searched for, while
        ' ChildNo = 2 can.
        With _info

            ' Two separate builders follow. Network and Local_SqlExperss take this branch, which
            ' ask the column builders for _Select_Source_By_DecryptByPassPhrase and build most
            ' conditions through the decrypt helper. Any other database type takes the Else
            ' branch, which compares the stored columns directly. A criterion added to or removed
            ' from one branch has to be mirrored in the other, under the same parameter name.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The outer select lists the view columns from
                ' ClsTbH580View._GetSqlCommand(False); the Else branch passes True. The rest of
                ' the statement is a derived table over Tb69, opened here and closed after its
                ' Where clause.
                _Class._StrSql = " Select " & ClsTbH580View._GetSqlCommand(False) & " From ("
                ' The inner select exposes Tb69 columns under the names that the outer joins use,
                ' such as ID_TbPrs and CodePost_Calrorio. Its own Where clause, built next, still
                ' refers to the stored column names such as Col776.
                _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb69"
                ' The first criterion needs no separator because nothing can precede it; every
                ' later block in this branch checks _And first. For example, with only _Bimeh and
                ' _CMeli filled, the Where holds the Bimeh condition, then ' and ', then the CMeli
                ' condition. @Bimeh and @CMeli then sit at indexes 0 and 1 of both parameter
                ' lists.
                If ._Adress <> String.Empty Then
                    _And = True
                    ' The helper gets the column, the parameter name without its '@', and
                    ' _Select_Condition. The name added to _lstParameterName next is that same
                    ' text with a leading '@', so both have to change together if either is
                    ' renamed.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Tb69.Col776", "Address", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Address")
                    _Class._lstParameterValue.Add(._Adress)
                End If
                If ._Calculated_Parameter_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    ' Col936 is written without the Tb69 prefix that the Address condition uses.
                    ' Inside this subquery Tb69 is the only source table, so both forms name a
                    ' column of the same table.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col936", "Calculated_Parameter_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _Class._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                If ._Current_Parameter_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col937", "Current_Parameter_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Current_Parameter_TbH580")
                    _Class._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                If ._Bimeh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col767", "Bimeh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Bimeh")
                    _Class._lstParameterValue.Add(._Bimeh)
                End If
                ' A zero region id leaves the criterion out, so region 0 cannot be searched for.
                ' Any other value is bound as it is, with @ID_Mantaghe carrying the number from
                ' _info.
                If ._ID_Mantaghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col795", "ID_Mantaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ID_Mantaghe")
                    _Class._lstParameterValue.Add(._ID_Mantaghe)
                End If
                ' _ChildNo = 0 adds no condition, so this field cannot single out rows with no
                ' children. _ChildNo = 2 adds the ChildNo condition with @ChildNo bound to 2.
                If ._ChildNo <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col967", "ChildNo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ChildNo")
                    _Class._lstParameterValue.Add(._ChildNo)
                End If
                If ._ID_Mantaghe_Sodor <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2157", "ID_Mantaghe_Sodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _Class._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If
                If ._CMeli <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col751", "CMeli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CMeli")
                    _Class._lstParameterValue.Add(._CMeli)
                End If
                If ._Cshobe <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col775", "Cshobe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Cshobe")
                    _Class._lstParameterValue.Add(._Cshobe)
                End If
                ' The date fields are strings, and a non-empty one becomes a single condition;
                ' there is no from/to pair, so a date range cannot be searched through these
                ' fields.
                If ._DtBargharari <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col770", "DtBargharari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@DtBargharari")
                    _Class._lstParameterValue.Add(._DtBargharari)
                End If
                If ._dtEjra <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col769", "dtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@dtEjra")
                    _Class._lstParameterValue.Add(._dtEjra)
                End If
                If ._DtBorn <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col754", "DtBorn", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@DtBorn")
                    _Class._lstParameterValue.Add(._DtBorn)
                End If
                If ._dtEstekhdam <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col762", "dtEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@dtEstekhdam")
                    _Class._lstParameterValue.Add(._dtEstekhdam)
                End If
                If ._DtMadrak <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col758", "DtMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@DtMadrak")
                    _Class._lstParameterValue.Add(._DtMadrak)
                End If
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col761", "TypeSandoughBazneshastegi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                If ._Family <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col749", "Family", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Family")
                    ' Name and Family are the only values in this method that go through
                    ' ClsGlobal._FixFarsi before binding. The parameter therefore holds the result
                    ' of that call rather than the text the caller typed; the other text fields
                    ' are bound exactly as given.
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If
                If ._Isar <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col760", "Isar", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Isar")
                    _Class._lstParameterValue.Add(._Isar)
                End If
                If ._Rank <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col1044", "Rank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Rank")
                    _Class._lstParameterValue.Add(._Rank)
                End If
                If ._Jensiat <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col756", "Jensiat", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Jensiat")
                    _Class._lstParameterValue.Add(._Jensiat)
                End If
                If ._kPosti <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col779", "kPosti", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@kPosti")
                    _Class._lstParameterValue.Add(._kPosti)
                End If
                If ._madrak <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col757", "madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@madrak")
                    _Class._lstParameterValue.Add(._madrak)
                End If
                If ._mBargharariHoghogh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col771", "mBargharariHoghogh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@mBargharariHoghogh")
                    _Class._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                If ._Mob <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col778", "Mob", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Mob")
                    _Class._lstParameterValue.Add(._Mob)
                End If
                If ._MsBargharari <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col768", "MsBargharari", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@MsBargharari")
                    _Class._lstParameterValue.Add(._MsBargharari)
                End If
                If ._MSodor <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col755", "MSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@MSodor")
                    _Class._lstParameterValue.Add(._MSodor)
                End If
                If ._Name <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col748", "Name", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Name")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If
                If ._Nbank <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col772", "Nbank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Nbank")
                    _Class._lstParameterValue.Add(._Nbank)
                End If
                If ._NFather <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col750", "NFather", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@NFather")
                    _Class._lstParameterValue.Add(._NFather)
                End If
                If ._Nshobe <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col774", "Nshobe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Nshobe")
                    _Class._lstParameterValue.Add(._Nshobe)
                End If
                If ._ID_TbPost <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Co2128", "ID_TbPost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ID_TbPost")
                    _Class._lstParameterValue.Add(._ID_TbPost)
                End If
                If ._Post <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col764", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Post")
                    _Class._lstParameterValue.Add(._Post)
                End If
                ' The _Calrorio code criteria use -1 for "not set", so 0 is a real code that can
                ' be searched for. _Registered_Calrorio further down uses 0 for "not set" instead.
                If ._CodeMSodor_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                If ._CodeDastgah_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2116", "CodeDastgah_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _Class._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2117", "CodeShahresatanMahalKhedmat_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _Class._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                If ._CodeMSodor_Calrorio <> -1 AndAlso Not _Class._lstParameterName.Contains("@CodeMSodor_Calrorio") Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                If ._CodeMadrak_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2119", "CodeMadrak_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                If ._CodeReshtehMadrak_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2120", "CodeReshtehMadrak_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _Class._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                If ._Registered_Calrorio <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2306", "Registered_Calrorio", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Registered_Calrorio")
                    _Class._lstParameterValue.Add(._Registered_Calrorio)
                End If
                If ._Raste <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col763", "Raste", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Raste")
                    _Class._lstParameterValue.Add(._Raste)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col759", "ReshteMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ReshteMadrak")
                    _Class._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._Rotbe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    ' The parameter is named @RotbeShoghli while its value comes from _Rotbe. The
                    ' text passed to the helper and the list entry have to keep that same name.
                    ' The same holds for @Sn_Form, @Dt_Form, @Mborn, @Tedad, @Modiriat_TbH580 and
                    ' @Hogh_TbH580 further down, whose names differ from their _info fields.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col765", "RotbeShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@RotbeShoghli")
                    _Class._lstParameterValue.Add(._Rotbe)
                End If
                If ._PerfectTalent <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2131", "PerfectTalent", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@PerfectTalent")
                    _Class._lstParameterValue.Add(._PerfectTalent)
                End If
                If ._Sabghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col781", "Sabghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Sabghe")
                    _Class._lstParameterValue.Add(._Sabghe)
                End If
                If ._serialSh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col753", "serialSh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@serialSh")
                    _Class._lstParameterValue.Add(._serialSh)
                End If
                If ._ShHesab <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col773", "ShHesab", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ShHesab")
                    _Class._lstParameterValue.Add(._ShHesab)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col780", "ShMostakhdem", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ShMostakhdem")
                    _Class._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col752", "ShSh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ShSh")
                    _Class._lstParameterValue.Add(._ShSh)
                End If
                If ._Tabaghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col766", "Tabaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Tabaghe")
                    _Class._lstParameterValue.Add(._Tabaghe)
                End If
                If ._Tel <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col777", "Tel", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Tel")
                    _Class._lstParameterValue.Add(._Tel)
                End If
                If ._tedad <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col782", "Tedad", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Tedad")
                    _Class._lstParameterValue.Add(._tedad)
                End If
                ' Month and Day are separate criteria, each skipped at 0. Setting only _Month = 7
                ' matches rows whose Month column holds 7, whatever their Day column holds.
                If ._Month <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col783", "Month", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Month")
                    _Class._lstParameterValue.Add(._Month)
                End If
                If ._Day <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col784", "Day", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Day")
                    _Class._lstParameterValue.Add(._Day)
                End If
                If ._MBorn <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col788", "Mborn", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Mborn")
                    _Class._lstParameterValue.Add(._MBorn)
                End If
                If ._TypeEstekhdam <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col789", "TypeEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@TypeEstekhdam")
                    _Class._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If ._SeriHarf <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col785", "SeriHarf", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@SeriHarf")
                    _Class._lstParameterValue.Add(._SeriHarf)
                End If
                If ._SeriNumber <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col786", "SeriNumber", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@SeriNumber")
                    _Class._lstParameterValue.Add(._SeriNumber)
                End If
                If ._SnDaftarKol <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col796", "SnDaftarKol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@SnDaftarKol")
                    _Class._lstParameterValue.Add(._SnDaftarKol)
                End If
                If ._SnForm <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col790", "Sn_Form", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Sn_Form")
                    _Class._lstParameterValue.Add(._SnForm)
                End If
                If ._DtForm <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col791", "Dt_Form", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Dt_Form")
                    _Class._lstParameterValue.Add(._DtForm)
                End If
                If ._GorohErfaghi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col793", "GorohErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@GorohErfaghi")
                    _Class._lstParameterValue.Add(._GorohErfaghi)
                End If
                If ._GorohTashvighi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col792", "GorohTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@GorohTashvighi")
                    _Class._lstParameterValue.Add(._GorohTashvighi)
                End If
                If ._TabagheTashvighi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col794", "TabagheTashvighi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@TabagheTashvighi")
                    _Class._lstParameterValue.Add(._TabagheTashvighi)
                End If
                ' The enum field is compared with its _None member, so any other member adds the
                ' criterion. The value put in the list is the enum member itself.
                If ._Type_TbH580 <> ClsGlobal._TypeBazneshastegi._None Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col799", "Type_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Type_TbH580")
                    _Class._lstParameterValue.Add(._Type_TbH580)
                End If
                If ._ID_Log_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col745", "ID_Log_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ID_Log_TbH580")
                    _Class._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                ' Status is the one criterion with two triggers. Any status other than _None adds
                ' it, and _Update_Status_TbH580 = _Yes adds it even for _None, which is how a
                ' caller matches rows whose status equals _None. When the status is _Edited, the
                ' condition added here is later discarded by the replacement Where.
                If ._Status_TbH580 <> ClsGlobal._StateHokm._None Or ._Update_Status_TbH580 = ClsGlobal._Updated._Yes Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col798", "Status_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Status_TbH580")
                    _Class._lstParameterValue.Add(._Status_TbH580)
                End If
                If ._DtRegister_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col747", "DtRegister_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@DtRegister_TbH580")
                    _Class._lstParameterValue.Add(._DtRegister_TbH580)
                End If
                If ._User_Modified <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col797", "User_Modified", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@User_Modified")
                    _Class._lstParameterValue.Add(._User_Modified)
                End If
                If ._TimeRegister_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col812", "TimeRegister_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@TimeRegister_TbH580")
                    _Class._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                ' The three _Tajil fields are independent and each is skipped at 0. A caller can
                ' match on _Sal_Tajil_TbH580 alone, for example 5, by leaving the month and day
                ' fields at 0.
                If ._Sal_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col819", "Sal_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                If ._Mah_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col820", "Mah_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                If ._Roz_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col821", "Roz_Tajil_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                If ._SabegheModiriat_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col822", "Modiriat_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Modiriat_TbH580")
                    _Class._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                If ._Ave_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col823", "Ave_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Ave_TbH580")
                    _Class._lstParameterValue.Add(._Ave_TbH580)
                End If
                If ._hogh_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col824", "Hogh_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@Hogh_TbH580")
                    _Class._lstParameterValue.Add(._hogh_TbH580)
                End If
                ' @ID_TbPrs, registered here, is also used by the 'Col170=@ID_TbPrs' condition of
                ' the Tb22 subquery, which does not add a parameter of its own. One value
                ' therefore filters both subqueries by person.
                If ._ID_TbPrs <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Class._lstParameterName.Add("@ID_TbPrs")
                    _Class._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' The record id goes into the text directly as 'Col744=@ID_TbH580', not through
                ' ClsGlobal._GetString_DecryptByPassPhrase. The _lst filter below likewise
                ' compares Tb69.Col744 without decrypting it.
                If ._ID_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col744=@ID_TbH580"
                    _Class._lstParameterName.Add("@ID_TbH580")
                    _Class._lstParameterValue.Add(._ID_TbH580)
                End If
                ' A Nothing or empty _lst adds no filter. An empty list therefore returns rows as
                ' if no id list had been given, not an empty result.
                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    If _And Then _Where &= " And "
                    _And = True
                    ' The ids are joined into the SQL text as literals, not parameters. For _lst =
                    ' {5, 9, 12}, element 0 is written with the opening bracket, then the loop
                    ' from index 1 appends ',9' and ',12', giving 'Tb69.Col744 in ( 5,9,12)'.
                    _Where &= "Tb69.Col744 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _Where &= "," & _lst(i)
                    Next
                    _Where &= ")"
                End If
                ' _lst_Prs is applied twice: here to Tb69's person column, and again as 'Col170 in
                ' (...)' inside the Tb22 subquery. Both sides of the person join are therefore cut
                ' down to the same ids.
                If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                    If _And Then _Where &= " And "
                    _And = True
                    ' ClsDataBase._Keys is written into the SQL text as a quoted literal. The
                    ' decrypted Col746 is converted to nvarchar(MAX) so that it can be compared
                    ' with the list of numbers that follows.
                    _Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _Where &= "," & _lst_Prs(i)
                    Next
                    _Where &= ")"
                End If
                ' An _Edited status search replaces the whole Tb69 Where, because the assignment
                ' uses '=' instead of '&='. All text built so far is dropped and only two
                ' conditions remain: status other than _Delete, and person equal to @ID_TbPrs. The
                ' _lst and _lst_Prs filters on Tb69 go with it, but the Tb22 filter further down
                ' is built separately and still applies.
                If ._Status_TbH580 = ClsGlobal._StateHokm._Edited Then
                    If _And Then _Where &= " And "
                    _And = True
                    ' _StateHokm._Delete is joined into the SQL text as its underlying
                    ' number, so the comparison is against a number and not the member name.
                    _Where = "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col798))<>" & ClsGlobal._StateHokm._Delete
                    _Where &= " and "
                    _Where &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.Col746))=@ID_TbPrs"

                    ' Both lists are cleared so they match the two-condition Where, then @ID_TbPrs
                    ' is added back because the new text refers to it. This happens even when
                    ' _ID_TbPrs is 0. In that case Tb69 rows must have person 0, while the Tb22
                    ' side is filtered only by _lst_Prs, if given.
                    _Class._lstParameterName.Clear()
                    _Class._lstParameterValue.Clear()
                    _Class._lstParameterName.Add("@ID_TbPrs")
                    _Class._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' The Where is written only when it has text, so the subquery stays valid when no
                ' criterion is set. Emptying _Where afterwards lets the Tb22 subquery start its
                ' own condition list without inheriting the Tb69 conditions.
                If _Where <> String.Empty Then
                    _Class._StrSql &= " Where " & _Where
                    _Where = String.Empty
                End If
                ' The derived table keeps the name Tb69, so the join conditions below can
                ' refer to Tb69.ID_TbPrs and Tb69.CodePost_Calrorio.
                _Class._StrSql &= " ) as  Tb69"

                ' Because this is an inner join, a Tb69 row whose person id has no row in the Tb22
                ' subquery is left out of the result. So is a row whose person was filtered out
                ' there by _ID_TbPrs or _lst_Prs.
                _Class._StrSql &= " inner join (  "
                ' ClsPrs._GetSqlCommand is called with _AllTypeHokm._Test and _StateHokm._None as
                ' they stand. Its select has to expose the ID_TbPrs column that the join condition
                ' below names.
                _Class._StrSql &= " Select  " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                If ._ID_TbPrs <> 0 Then
                    ' Here the separator depends on _Where having text, not on _And. _And is
                    ' usually already True from the Tb69 conditions and would otherwise start the
                    ' Tb22 Where with ' and '. The person id is compared with Col170 as it is,
                    ' with no decryption, even in this branch.
                    If _Where <> String.Empty Then _Where &= " and "
                    _And = True
                    _Where &= "Col170=@ID_TbPrs"
                End If
                ' The person list is again written as literals, this time against Col170. With
                ' _ID_TbPrs = 3 and _lst_Prs = {3, 8}, the Tb22 Where becomes 'Col170=@ID_TbPrs
                ' And Col170 in ( 3,8)'.
                If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                    If _Where <> String.Empty Then _Where &= " And "
                    _And = True
                    _Where &= "Col170 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _Where &= "," & _lst_Prs(i)
                    Next
                    _Where &= ")"
                End If
                ' This is the same write-and-reset step as for Tb69. Only _ID_TbPrs and _lst_Prs
                ' filter persons; every other field of _info filters only Tb69.
                If _Where <> String.Empty Then
                    _Class._StrSql &= " Where " & _Where
                    _Where = String.Empty
                End If
                ' The join compares the ID_TbPrs column of each derived table, so both inner
                ' selects have to expose a column under that name. In this branch the two are
                ' compared without a DecryptByPassPhrase call, unlike the Tb102 join.
                _Class._StrSql &= ") as Tb22 on "
                _Class._StrSql &= "Tb69.ID_TbPrs="

                _Class._StrSql &= "Tb22.ID_TbPrs"

                ' A left outer join keeps every joined Tb69 and Tb22 row even when no Tb102 row
                ' matches; the Tb102 columns are then NULL in those rows. Nothing filters the
                ' Tb102 subquery itself.
                _Class._StrSql &= " left outer join (  "
                _Class._StrSql &= " Select  " & ClsTbXPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb102"
                _Class._StrSql &= ") as Tb102 on "
                ' The post code from the Tb69 derived table is decrypted with ClsDataBase._Keys
                ' and converted to nvarchar(MAX) before it is compared with Tb102.ID_TbXPost. The
                ' Else branch compares the same two columns directly.
                _Class._StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69.CodePost_Calrorio))="
                _Class._StrSql &= "Tb102.ID_TbXPost"

            Else
                ' This branch handles database types other than Network and Local_SqlExperss. It
                ' tests the same criteria with the same parameter names, but writes each one as a
                ' plain 'column=@parameter' equality, and passes True to
                ' ClsTbH580View._GetSqlCommand.
                _Class._StrSql = " Select " & ClsTbH580View._GetSqlCommand(True) & " From ( "
                ' _Select_Source_By_Caption is the mode passed here and to the Tb22 and Tb102
                ' column builders, keeping all three subqueries on the same mode.
                _Class._StrSql &= " Select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb69"
                If ._Adress <> String.Empty Then
                    _And = True
                    _Where &= "Tb69.Col776=@Address"
                    _Class._lstParameterName.Add("@Address")
                    _Class._lstParameterValue.Add(._Adress)
                End If
                If ._Calculated_Parameter_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col936=@Calculated_Parameter_TbH580"
                    _Class._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _Class._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                If ._Current_Parameter_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col937=@Current_Parameter_TbH580"
                    _Class._lstParameterName.Add("@Current_Parameter_TbH580")
                    _Class._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                If ._Bimeh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col767=@Bimeh"
                    _Class._lstParameterName.Add("@Bimeh")
                    _Class._lstParameterValue.Add(._Bimeh)
                End If
                If ._ID_Mantaghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col795=@ID_Mantaghe"
                    _Class._lstParameterName.Add("@ID_Mantaghe")
                    _Class._lstParameterValue.Add(._ID_Mantaghe)
                End If
                If ._ChildNo <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col967=@ChildNo"
                    _Class._lstParameterName.Add("@ChildNo")
                    _Class._lstParameterValue.Add(._ChildNo)
                End If
                If ._ID_Mantaghe_Sodor <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2157=@ID_Mantaghe_Sodor"
                    _Class._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _Class._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If
                If ._CMeli <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col751=@CMeli"
                    _Class._lstParameterName.Add("@CMeli")
                    _Class._lstParameterValue.Add(._CMeli)
                End If
                If ._Cshobe <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col775=@Cshobe"
                    _Class._lstParameterName.Add("@Cshobe")
                    _Class._lstParameterValue.Add(._Cshobe)
                End If
                ' Dates are held as strings and matched by equality. A date written in a different
                ' format from the stored one matches nothing.
                If ._DtBargharari <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col770=@DtBargharari"
                    _Class._lstParameterName.Add("@DtBargharari")
                    _Class._lstParameterValue.Add(._DtBargharari)
                End If
                If ._dtEjra <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col769=@dtEjra"
                    _Class._lstParameterName.Add("@dtEjra")
                    _Class._lstParameterValue.Add(._dtEjra)
                End If
                If ._DtBorn <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col754=@DtBorn"
                    _Class._lstParameterName.Add("@DtBorn")
                    _Class._lstParameterValue.Add(._DtBorn)
                End If
                If ._dtEstekhdam <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col762=@dtEstekhdam"
                    _Class._lstParameterName.Add("@dtEstekhdam")
                    _Class._lstParameterValue.Add(._dtEstekhdam)
                End If
                If ._DtMadrak <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col758=@DtMadrak"
                    _Class._lstParameterName.Add("@DtMadrak")
                    _Class._lstParameterValue.Add(._DtMadrak)
                End If
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col761=@TypeSandoughBazneshastegi"
                    _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                ' The match is an exact equality, so Family has to equal the stored value after
                ' ClsGlobal._FixFarsi; part of a family name finds nothing.
                If ._Family <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col749=@Family"
                    _Class._lstParameterName.Add("@Family")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If
                If ._Isar <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col760=@Isar"
                    _Class._lstParameterName.Add("@Isar")
                    _Class._lstParameterValue.Add(._Isar)
                End If
                If ._Rank <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col1044=@Rank"
                    _Class._lstParameterName.Add("@Rank")
                    _Class._lstParameterValue.Add(._Rank)
                End If
                If ._Jensiat <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col756=@Jensiat"
                    _Class._lstParameterName.Add("@Jensiat")
                    _Class._lstParameterValue.Add(._Jensiat)
                End If
                If ._kPosti <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col779=@kPosti"
                    _Class._lstParameterName.Add("@kPosti")
                    _Class._lstParameterValue.Add(._kPosti)
                End If
                If ._madrak <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col757=@madrak"
                    _Class._lstParameterName.Add("@madrak")
                    _Class._lstParameterValue.Add(._madrak)
                End If
                If ._mBargharariHoghogh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col771=@mBargharariHoghogh"
                    _Class._lstParameterName.Add("@mBargharariHoghogh")
                    _Class._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                If ._Mob <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col778=@Mob"
                    _Class._lstParameterName.Add("@Mob")
                    _Class._lstParameterValue.Add(._Mob)
                End If
                If ._MsBargharari <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col768=@MsBargharari"
                    _Class._lstParameterName.Add("@MsBargharari")
                    _Class._lstParameterValue.Add(._MsBargharari)
                End If
                If ._MSodor <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col755=@MSodor"
                    _Class._lstParameterName.Add("@MSodor")
                    _Class._lstParameterValue.Add(._MSodor)
                End If
                ' Name works like Family: the bound value is ClsGlobal._FixFarsi(._Name), and only
                ' an exact match is found.
                If ._Name <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col748=@Name"
                    _Class._lstParameterName.Add("@Name")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If
                If ._Nbank <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col772=@Nbank"
                    _Class._lstParameterName.Add("@Nbank")
                    _Class._lstParameterValue.Add(._Nbank)
                End If
                If ._NFather <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col750=@NFather"
                    _Class._lstParameterName.Add("@NFather")
                    _Class._lstParameterValue.Add(._NFather)
                End If
                If ._Nshobe <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col774=@Nshobe"
                    _Class._lstParameterName.Add("@Nshobe")
                    _Class._lstParameterValue.Add(._Nshobe)
                End If
                If ._ID_TbPost <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Co2128=@ID_TbPost"
                    _Class._lstParameterName.Add("@ID_TbPost")
                    _Class._lstParameterValue.Add(._ID_TbPost)
                End If
                If ._Post <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col764=@Post"
                    _Class._lstParameterName.Add("@Post")
                    _Class._lstParameterValue.Add(._Post)
                End If
                If ._CodeMSodor_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2118=@CodeMSodor_Calrorio"
                    _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                If ._CodeDastgah_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2116=@CodeDastgah_Calrorio"
                    _Class._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _Class._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2117=@CodeShahresatanMahalKhedmat_Calrorio"
                    _Class._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _Class._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                If ._CodeMSodor_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2118=@CodeMSodor_Calrorio"
                    _Class._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                If ._CodeMadrak_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2119=@CodeMadrak_Calrorio"
                    _Class._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _Class._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                If ._CodeReshtehMadrak_Calrorio <> -1 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2120=@CodeReshtehMadrak_Calrorio"
                    _Class._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _Class._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                If ._Registered_Calrorio <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2306=@Registered_Calrorio"
                    _Class._lstParameterName.Add("@Registered_Calrorio")
                    _Class._lstParameterValue.Add(._Registered_Calrorio)
                End If
                If ._Raste <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col763=@Raste"
                    _Class._lstParameterName.Add("@Raste")
                    _Class._lstParameterValue.Add(._Raste)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col759=@ReshteMadrak"
                    _Class._lstParameterName.Add("@ReshteMadrak")
                    _Class._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._Rotbe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col765=@RotbeShoghli"
                    _Class._lstParameterName.Add("@RotbeShoghli")
                    _Class._lstParameterValue.Add(._Rotbe)
                End If
                If ._PerfectTalent <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col2131=@PerfectTalent"
                    _Class._lstParameterName.Add("@PerfectTalent")
                    _Class._lstParameterValue.Add(._PerfectTalent)
                End If
                If ._Sabghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col781=@Sabghe"
                    _Class._lstParameterName.Add("@Sabghe")
                    _Class._lstParameterValue.Add(._Sabghe)
                End If
                If ._serialSh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col753=@serialSh"
                    _Class._lstParameterName.Add("@serialSh")
                    _Class._lstParameterValue.Add(._serialSh)
                End If
                If ._ShHesab <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col773=@ShHesab"
                    _Class._lstParameterName.Add("@ShHesab")
                    _Class._lstParameterValue.Add(._ShHesab)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col780=@ShMostakhdem"
                    _Class._lstParameterName.Add("@ShMostakhdem")
                    _Class._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col752=@ShSh"
                    _Class._lstParameterName.Add("@ShSh")
                    _Class._lstParameterValue.Add(._ShSh)
                End If
                If ._Tabaghe <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col766=@Tabaghe"
                    _Class._lstParameterName.Add("@Tabaghe")
                    _Class._lstParameterValue.Add(._Tabaghe)
                End If
                If ._Tel <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col777=@Tel"
                    _Class._lstParameterName.Add("@Tel")
                    _Class._lstParameterValue.Add(._Tel)
                End If
                If ._tedad <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col782=@Tedad"
                    _Class._lstParameterName.Add("@Tedad")
                    _Class._lstParameterValue.Add(._tedad)
                End If
                If ._Month <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col783=@Month"
                    _Class._lstParameterName.Add("@Month")
                    _Class._lstParameterValue.Add(._Month)
                End If
                If ._Day <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col784=@Day"
                    _Class._lstParameterName.Add("@Day")
                    _Class._lstParameterValue.Add(._Day)
                End If
                If ._MBorn <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col788=@Mborn"
                    _Class._lstParameterName.Add("@Mborn")
                    _Class._lstParameterValue.Add(._MBorn)
                End If
                If ._TypeEstekhdam <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col789=@TypeEstekhdam"
                    _Class._lstParameterName.Add("@TypeEstekhdam")
                    _Class._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If ._SeriHarf <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col785=@SeriHarf"
                    _Class._lstParameterName.Add("@SeriHarf")
                    _Class._lstParameterValue.Add(._SeriHarf)
                End If
                If ._SeriNumber <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col786=@SeriNumber"
                    _Class._lstParameterName.Add("@SeriNumber")
                    _Class._lstParameterValue.Add(._SeriNumber)
                End If
                If ._SnDaftarKol <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col796=@SnDaftarKol"
                    _Class._lstParameterName.Add("@SnDaftarKol")
                    _Class._lstParameterValue.Add(._SnDaftarKol)
                End If
                If ._SnForm <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col790=@Sn_Form"
                    _Class._lstParameterName.Add("@Sn_Form")
                    _Class._lstParameterValue.Add(._SnForm)
                End If
                If ._DtForm <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col791=@Dt_Form"
                    _Class._lstParameterName.Add("@Dt_Form")
                    _Class._lstParameterValue.Add(._DtForm)
                End If
                If ._GorohErfaghi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col793=@GorohErfaghi"
                    _Class._lstParameterName.Add("@GorohErfaghi")
                    _Class._lstParameterValue.Add(._GorohErfaghi)
                End If
                If ._GorohTashvighi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col792=@GorohTashvighi"
                    _Class._lstParameterName.Add("@GorohTashvighi")
                    _Class._lstParameterValue.Add(._GorohTashvighi)
                End If
                If ._TabagheTashvighi <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col794=@TabagheTashvighi"
                    _Class._lstParameterName.Add("@TabagheTashvighi")
                    _Class._lstParameterValue.Add(._TabagheTashvighi)
                End If
                If ._Type_TbH580 <> ClsGlobal._TypeBazneshastegi._None Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col799=@Type_TbH580"
                    _Class._lstParameterName.Add("@Type_TbH580")
                    _Class._lstParameterValue.Add(._Type_TbH580)
                End If
                If ._ID_Log_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col745=@ID_Log_TbH580"
                    _Class._lstParameterName.Add("@ID_Log_TbH580")
                    _Class._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                ' The status criterion has the same two triggers as in the other branch. With
                ' _Status_TbH580 = _None and _Update_Status_TbH580 = _Yes, 'Col798=@Status_TbH580'
                ' is added with the _None member as its value.
                If ._Status_TbH580 <> ClsGlobal._StateHokm._None Or ._Update_Status_TbH580 = ClsGlobal._Updated._Yes Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col798=@Status_TbH580"
                    _Class._lstParameterName.Add("@Status_TbH580")
                    _Class._lstParameterValue.Add(._Status_TbH580)
                End If
                If ._DtRegister_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col747=@DtRegister_TbH580"
                    _Class._lstParameterName.Add("@DtRegister_TbH580")
                    _Class._lstParameterValue.Add(._DtRegister_TbH580)
                End If
                If ._User_Modified <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col797=@User_Modified"
                    _Class._lstParameterName.Add("@User_Modified")
                    _Class._lstParameterValue.Add(._User_Modified)
                End If
                If ._TimeRegister_TbH580 <> String.Empty Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col812=@TimeRegister_TbH580"
                    _Class._lstParameterName.Add("@TimeRegister_TbH580")
                    _Class._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                If ._Sal_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col819=@Sal_Tajil_TbH580"
                    _Class._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                If ._Mah_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col820=@Mah_Tajil_TbH580"
                    _Class._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                If ._Roz_Tajil_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col821=@Roz_Tajil_TbH580"
                    _Class._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _Class._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                If ._SabegheModiriat_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col822=@Modiriat_TbH580"
                    _Class._lstParameterName.Add("@Modiriat_TbH580")
                    _Class._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                If ._Ave_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col823=@Ave_TbH580"
                    _Class._lstParameterName.Add("@Ave_TbH580")
                    _Class._lstParameterValue.Add(._Ave_TbH580)
                End If
                If ._hogh_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col824=@Hogh_TbH580"
                    _Class._lstParameterName.Add("@Hogh_TbH580")
                    _Class._lstParameterValue.Add(._hogh_TbH580)
                End If
                ' As in the other branch, this one @ID_TbPrs entry also serves the Tb22 subquery's
                ' Col170 condition, which adds no parameter of its own.
                If ._ID_TbPrs <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col746=@ID_TbPrs"
                    _Class._lstParameterName.Add("@ID_TbPrs")
                    _Class._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' All criteria are joined with AND. Setting both _ID_TbH580 and _lst means a row
                ' must have that id and also be in the list; an id outside the list gives no rows.
                If ._ID_TbH580 <> 0 Then
                    If _And Then _Where &= " and "
                    _And = True
                    _Where &= "Col744=@ID_TbH580"
                    _Class._lstParameterName.Add("@ID_TbH580")
                    _Class._lstParameterValue.Add(._ID_TbH580)
                End If
                ' _lst is written exactly as in the other branch. A one-element list such as {4}
                ' gives 'Tb69.Col744 in ( 4)', because the loop from 1 to 0 does not run.
                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    If _And Then _Where &= " And "
                    _And = True
                    _Where &= "Tb69.Col744 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _Where &= "," & _lst(i)
                    Next
                    _Where &= ")"
                End If
                ' Here the person list compares Col746 directly with the numbers, with no
                ' decryption or conversion.
                If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                    If _And Then _Where &= " And "
                    _And = True
                    _Where &= "Col746 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _Where &= "," & _lst_Prs(i)
                    Next
                    _Where &= ")"
                End If
                ' As in the other branch, an _Edited status search keeps only two conditions:
                ' status other than _Delete, and person equal to @ID_TbPrs. Both are on the plain
                ' Tb69 columns, and the parameter lists are cleared to match.
                If ._Status_TbH580 = ClsGlobal._StateHokm._Edited Then
                    If _And Then _Where &= " And "
                    _And = True
                    _Where = "Tb69.Col798<>" & ClsGlobal._StateHokm._Delete
                    _Where &= " and "
                    _Where &= "Tb69.Col746=@ID_TbPrs"

                    _Class._lstParameterName.Clear()
                    _Class._lstParameterValue.Clear()
                    _Class._lstParameterName.Add("@ID_TbPrs")
                    _Class._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' Writing the Where and then emptying _Where has the same purpose as in the other
                ' branch: the Tb22 subquery below starts with no conditions.
                If _Where <> String.Empty Then
                    _Class._StrSql &= " Where " & _Where
                    _Where = String.Empty
                End If
                _Class._StrSql &= " ) as  Tb69"

                _Class._StrSql &= " inner join (  "
                _Class._StrSql &= " Select  " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                ' The separator test uses _Where, not _And, for the same reason as in the other
                ' branch. Tb69 conditions have already been written out, so the Tb22 Where must
                ' not begin with ' and '.
                If ._ID_TbPrs <> 0 Then
                    If _Where <> String.Empty Then _Where &= " and "
                    _And = True
                    _Where &= "Col170=@ID_TbPrs"
                End If
                If IsNothing(_lst_Prs) = False AndAlso _lst_Prs.Count <> 0 Then
                    If _Where <> String.Empty Then _Where &= " And "
                    _And = True
                    _Where &= "Col170 in ( " & _lst_Prs(0)
                    For i As Integer = 1 To _lst_Prs.Count - 1
                        _Where &= "," & _lst_Prs(i)
                    Next
                    _Where &= ")"
                End If
                If _Where <> String.Empty Then
                    _Class._StrSql &= " Where " & _Where
                    _Where = String.Empty
                End If
                _Class._StrSql &= ") as Tb22 on "
                _Class._StrSql &= "Tb69.ID_TbPrs="

                _Class._StrSql &= "Tb22.ID_TbPrs"

                ' The Tb102 subquery is unfiltered and left-joined, so rows with no matching post
                ' keep NULL post columns.
                _Class._StrSql &= " left outer join (  "
                _Class._StrSql &= " Select  " & ClsTbXPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb102"
                _Class._StrSql &= ") as Tb102 on "
                ' CodePost_Calrorio is compared directly with Tb102.ID_TbXPost, without the
                ' decryption used in the other branch.
                _Class._StrSql &= "Tb69.CodePost_Calrorio="
                _Class._StrSql &= "Tb102.ID_TbXPost"
            End If
        End With
        ' Ordering is added only when _And is True, meaning at least one criterion, id list or
        ' person filter was applied. With an empty _info and no lists, the statement has neither
        ' Where nor Order by, and rows come back in whatever order the server returns them.
        If _And Then
            _Class._StrSql &= " Order by Serial_TbH580"
        End If
        ' The new ClsTbH580View is handed to _ReadData on the same ClsDataBase that holds the SQL
        ' text and parameter lists, and whatever _ReadData returns is passed back to the caller.
        Return _Class._ReadData(New ClsTbH580View, ClsGlobal._TypeDataBase.None, "", False)

    End Function

End Class
