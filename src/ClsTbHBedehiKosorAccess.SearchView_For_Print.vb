' Builds and runs one search query for a printed list by joining a filtered Tb32 subquery to a
' filtered Tb22 subquery on their ID_TbPrs/ID_TBPrs columns. Each non-empty field of the info
' object adds one AND condition to the subquery it belongs to. Where a condition uses a parameter,
' the code also adds a matching name and value to the ClsDataBase lists, so those two lists stay
' in step. On network or local SQL Express databases the stored columns are compared through
' DecryptByPassPhrase with the key in ClsDataBase._Keys; other databases compare the columns
' directly. The optional ID lists are written into the text as literal IN lists, and setting any
' Tb22 text filter turns the left outer join into an inner join.
Imports Janus.Windows
Imports Janus.Windows.GridEX
Partial Public Class ClsTbHBedehiKosorAccess


#Region "Search "
    ''' <summary>
    ''' Returns the print object filled from the joined query. A filter in _info adds no condition
    ''' when it is a zero number, an empty string or _StateHokm._None, or when Selection is neither
    ''' Logged nor NotLogged. _lst restricts Tb32.Col304 and _lst_prs restricts the ID columns on
    ''' both sides of the join; Nothing or an empty list leaves them unrestricted.
    ''' </summary>
    Function _SearchView_For_Print(ByVal _info As ClsTbHBedehiKosor_Print.infoTable _
                                   , Optional _lst As List(Of Long) = Nothing _
                                   , Optional _lst_prs As List(Of Long) = Nothing) As ClsTbHBedehiKosor_Print
        ' _DB holds the SQL text in _StrSql and the parameters in two parallel lists,
        ' _lstParameterName and _lstParameterValue. Every Add to one list below is paired with an
        ' Add to the other, in the same order, so each name lines up with its value.
        Dim _DB As New ClsDataBase
        ' The final shape is: Select <print columns> From (filtered Tb32) as Tb32 Left Outer Join
        ' (Inner Join with a person filter) (filtered Tb22) as Tb22 on the person ID. The two
        ' subqueries are appended to this string in that order.
        _DB._StrSql = " Select " & ClsTbHBedehiKosor_Print._GetSqlCommand & " From "
        ' _Where gathers the AND-joined conditions of one subquery at a time. It is appended after
        ' that subquery's From and then reset, so the next subquery starts with no conditions.
        Dim _Where As String = String.Empty

        ' _info_1 starts with the same filter values as _info. Most checks read _info_1, while the
        ' Selected_Type switches and the plain-branch Selection switch read _info. Both give the
        ' same answers because _info_1 is not reassigned until the end.
        Dim _info_1 As ClsTbHBedehiKosor_Print.infoTable = _info
        ' Loop counters for the ID lists: i and j serve the encrypted Tb32 lists, k and l the
        ' plain Tb32 lists, and n and m the Tb22 lists of the two branches.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer

        ' Network and local SQL Express databases take this branch, where stored values are
        ' compared after DecryptByPassPhrase; every other database type takes the plain branch
        ' with direct column comparisons. Both branches add the same filters under the same tests.
        ' Only the order of the Selection and Selected_Type clauses differs, and that does not
        ' change the result because every clause is ANDed.
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            '================================
            '    For DataBase With
            '        DeCryptByPassPhrase
            '================================
            _DB._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb32"
            '-------------------------
            If Not _info_1._ID_TbHokms = 0 Then
                ' The condition text comes from _GetString_DecryptByPassPhrase for column Col309
                ' and the name ID_TbHokms, and the parameter added next carries that same name so
                ' the text can bind to it. Each following encrypted filter repeats this pattern
                ' with its own column and name.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col309", "ID_TbHokms", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ID_TbHokms")
                _DB._lstParameterValue.Add(_info_1._ID_TbHokms)
            End If
            '-------------------------
            If Not _info_1._ID_TbHBedehiKosor = 0 Then
                ' Col304 is compared directly to its parameter here, with no decryption helper,
                ' the same way the plain branch compares it.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col304=@ID_TbHBedehiKosor"
                _DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._ID_TBPrs = 0 Then
                ' This adds @ID_TBPrs once. The Tb22 subquery later adds its own ID clause under
                ' the same zero test without adding another parameter.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col305", "ID_TBPrs", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ID_TBPrs")
                _DB._lstParameterValue.Add(_info_1._ID_TBPrs)
            End If
            '================================
            If Not _info_1._Mabna = 0 Then
                ' Each numeric filter is skipped at zero, so a zero value can never be searched
                ' for through these fields.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col310", "Mabna", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Mabna")
                _DB._lstParameterValue.Add(_info_1._Mabna)
            End If
            '----------------------------'

            If Not _info_1._mah = 0 Then
                ' mah, roz and sal are separate numbers, each compared to its own column. Any of
                ' them left at zero is not filtered: with only sal set, every row having that sal
                ' value passes, whatever its mah and roz.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col314", "mah", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@mah")
                _DB._lstParameterValue.Add(_info_1._mah)
            End If
            'Rooz
            If Not _info_1._roz = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col315", "roz", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@roz")
                _DB._lstParameterValue.Add(_info_1._roz)
            End If
            '-----------------------------
            If Not _info_1._sal = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col313", "sal", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@sal")
                _DB._lstParameterValue.Add(_info_1._sal)
            End If
            '================================
            If Not _info_1._ID_Log_TbHBedehiKosor = 0 Then
                ' A non-zero ID_Log_TbHBedehiKosor matches Col311 exactly. The Selection switch
                ' further down can also test Col311 for NULL or not NULL, and both conditions are
                ' then ANDed together.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col311", "ID_Log_TbHBedehiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_Log_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._Sahm_Mostakhdem = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col312", "Sahm_Mostakhdem", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Sahm_Mostakhdem")
                _DB._lstParameterValue.Add(_info_1._Sahm_Mostakhdem)
            End If
            '-----------------------------
            If Not _info_1._Type_Bedhi = Nothing Or _info_1._Update_Type_Bedhi = _Updated._Yes Then
                ' In VB, comparing to Nothing tests for the type's default value, so a default
                ' _Type_Bedhi normally adds no clause. When _Update_Type_Bedhi is _Updated._Yes
                ' the clause is added anyway and the default value itself is matched.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col316", "Type_Bedhi", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Type_Bedhi")
                _DB._lstParameterValue.Add(_info_1._Type_Bedhi)
            End If
            '----------------------------------------------------------------
            If Not _info_1._ID_Mantaghe = 0 Then
                ' The column is Col2287, but the helper name and the parameter name are
                ' ID_Mantaghe_TbHBedhiKosor, while the value comes from the field _ID_Mantaghe.
                ' The two names must match each other, not the field.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col2287", "ID_Mantaghe_TbHBedhiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_Mantaghe)
            End If
            '----------------------------------------------------------------
            If Not _info_1._TedadGhest = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col610", "TedadGhest", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@TedadGhest")
                _DB._lstParameterValue.Add(_info_1._TedadGhest)
            End If
            '================================
            If Not _info_1._FiGhest = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col611", "FiGhest", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@FiGhest")
                _DB._lstParameterValue.Add(_info_1._FiGhest)
            End If
            '----------------------------'
            If Not _info_1._Sn_HBedehiKosor = String.Empty Then
                ' A string filter is skipped only when it equals String.Empty exactly. When it is
                ' present, the value is passed as a parameter just as it was given.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col306", "Sn_HBedehiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Sn_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._Sn_HBedehiKosor)
            End If
            '----------------------------'
            If Not _info_1._Dt_HBedehiKosor = String.Empty Then
                ' The date fields are strings, so they are matched as stored text through the
                ' helper rather than as date ranges.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col307", "Dt_HBedehiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Dt_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._Dt_HBedehiKosor)
            End If
            '----------------------------'
            If Not _info_1._DtSodor_HBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col308", "DtSodor_HBedehiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@DtSodor_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._DtSodor_HBedehiKosor)
            End If
            '---------------------------------------------------------------
            If Not _info_1._DtEjra_TbHBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col941", "DtEjra_TbHBedehiKosor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._DtEjra_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._Status = _StateHokm._None Then
                ' Any status other than _StateHokm._None is matched against Col612.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb32.Col612", "Status", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Status")
                _DB._lstParameterValue.Add(_info_1._Status)
            End If
            '================================
            Select Case _info._Selected_Type
                ' The first Case value is chosen at run time. With _Update_Type_Bedhi equal to
                ' _Updated._Yes it is _TypeBedehiKosor.None, so selecting None keeps rows whose
                ' type column is unset. Otherwise it is -1, so this case is taken only when
                ' _Selected_Type is -1. A selected type that matches no Case adds no clause.
                Case IIf(_info_1._Update_Type_Bedhi = _Updated._Yes, _TypeBedehiKosor.None, -1)
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "("
                    ' Decrypts Col316, converts it to nvarchar and treats a NULL result as '0', so
                    ' rows whose type decrypts to '0' or to NULL pass. The test on the raw column
                    ' also passes rows where the column itself is NULL.
                    _Where &= "coalesce(convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & "),'0') = '0'"
                    _Where &= " or Tb32.Col316 is NULL "
                    _Where &= ")"

                Case _TypeBedehiKosor.GhirRasmi_TamamVaght
                    ' The enum member is appended as its numeric value and compared with the
                    ' decrypted text, so this clause has no parameter. Each following Case differs
                    ' only in the member used.
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & " = " & _TypeBedehiKosor.GhirRasmi_TamamVaght
                Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & " = " & _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                Case _TypeBedehiKosor.Erfaghi_Estesnaii
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & "= " & _TypeBedehiKosor.Erfaghi_Estesnaii
                Case _TypeBedehiKosor.Erfaghi_Razmande
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & " = " & _TypeBedehiKosor.Erfaghi_Razmande
                Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & " = " & _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                Case _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                    _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col316)" & ")" & " = " & _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid

            End Select
            '---------------
            If Not IsNothing(_lst) AndAlso Not _lst.Count = 0 Then

                ' The IDs are written into the SQL text as numbers, not as parameters. For _lst
                ' holding 5, 9 and 12 this produces Tb32.Col304 in ( 5,9,12).
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col304 in ( " & _lst(0)
                ' The first item is written before the loop and the loop starts at index 1, so
                ' every later item is preceded by a comma and there is no leading comma.
                For i = 1 To _lst.Count - 1
                    _Where &= "," & _lst(i)
                Next
                _Where &= ")"
            End If

            If Not IsNothing(_lst_prs) AndAlso Not _lst_prs.Count = 0 Then

                ' Restricts the decrypted Col305 to the IDs in _lst_prs, written as a literal list
                ' in the same way. The same list is applied again to Tb22.Col170 in the Tb22
                ' subquery, so both sides of the join are limited.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col305)" & ")" & " in ( " & _lst_prs(0)
                For j = 1 To _lst_prs.Count - 1
                    _Where &= "," & _lst_prs(j)
                Next
                _Where &= ")"

            End If

            ' Logged keeps rows whose decrypted Col311 is present, and NotLogged keeps those where
            ' it is NULL. Any other Selection value adds nothing.
            Select Case _info_1._Selection

                Case ClsTbHBedehiKosor_Print.Selection.Logged
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)" & ")" & " Is Not NULL "
                Case ClsTbHBedehiKosor_Print.Selection.NotLogged
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= " convert(nvarchar(MAX)," & "DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb32.Col311)" & ")" & " Is NULL "
            End Select
            '----------------
            _DB._StrSql &= IIf(_Where <> String.Empty, " where  " & _Where, "")
            ' Resetting _Where here keeps the Tb32 conditions out of the Tb22 subquery, whose
            ' clauses are built next in the same variable.
            _Where = String.Empty
            ' The alias Tb32 lets the join condition refer to the columns this subquery returns,
            ' such as ID_TBPrs.
            _DB._StrSql &= ") as Tb32"
            ' Without a person filter the join is a left outer join, so debt rows are kept when
            ' no person row matches; those rows come back with empty person columns. With one,
            ' it is an inner join, so only the debts of the persons found are kept.
            _DB._StrSql &= IIf(_info_1._Name & _info_1._Family & _info_1._NFather & _info_1._Code & _info_1._CMeli & _info_1._ShMostakhdem & _info_1._ShSh & _info_1._MSodor & _info_1._DtBorn = String.Empty, " Left Outer Join (", " Inner Join (")
            '----------------
            _DB._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test) & " from Tb22"
            '----------------
            If Not _info_1._ID_TBPrs = 0 Then
                ' This is the first Tb22 clause, so it needs no and prefix. It adds no parameter
                ' of its own; the Tb32 ID_TBPrs filter adds @ID_TBPrs under the same zero test.
                _Where &= "Tb22.Col170=@ID_TbPrs"
            End If
            '================================
            If Not _info_1._Name = String.Empty Then
                ' The person filters sit inside the right side of the join, which is then an
                ' inner join, so a debt row whose person fails them is left out.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col136", "Name", _TypeItem._Select_Condition)
                ' Parameters from both subqueries go into the same two lists, so a name must not
                ' repeat across the statement. The Tb22 names here differ from every Tb32 name
                ' above.
                _DB._lstParameterName.Add("@Name")
                _DB._lstParameterValue.Add(_info_1._Name)
            End If
            '----------------------
            If Not _info_1._Family = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col137", "Family", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Family")
                _DB._lstParameterValue.Add(_info_1._Family)
            End If
            '----------------------
            If Not _info_1._NFather = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col138", "NFather", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@NFather")
                _DB._lstParameterValue.Add(_info_1._NFather)
            End If
            '-------------------------------
            If Not _info_1._Code = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col135", "Code", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Code")
                _DB._lstParameterValue.Add(_info_1._Code)
            End If
            '-------------------------------
            If Not _info_1._CMeli = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col139", "CMeli", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@CMeli")
                _DB._lstParameterValue.Add(_info_1._CMeli)
            End If
            '-------------------------------
            If Not _info_1._ShMostakhdem = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col168", "ShMostakhdem", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ShMostakhdem")
                _DB._lstParameterValue.Add(_info_1._ShMostakhdem)
            End If
            '-------------------------------
            If Not _info_1._ShSh = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col140", "ShSh", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ShSh")
                _DB._lstParameterValue.Add(_info_1._ShSh)
            End If
            '-------------------------------                        
            If Not _info_1._MSodor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col143", "MSodor", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@MSodor")
                _DB._lstParameterValue.Add(_info_1._MSodor)
            End If
            '----------------------------'
            If Not _info_1._DtBorn = String.Empty Then
                ' The field _DtBorn is filtered on Col142, using Col142 as both the helper name
                ' and the parameter name.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & _GetString_DecryptByPassPhrase("Tb22.Col142", "Col142", _TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@Col142")
                _DB._lstParameterValue.Add(_info_1._DtBorn)
            End If
            '================================
            If Not IsNothing(_lst_prs) AndAlso Not _lst_prs.Count = 0 Then

                ' Limits Tb22.Col170 to the same literal ID list already applied to the decrypted
                ' Tb32 Col305 above.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col170 in ( " & _lst_prs(0)
                For n = 1 To _lst_prs.Count - 1
                    _Where &= "," & _lst_prs(n)
                Next
                _Where &= ")"

            End If
            '----------------
            _DB._StrSql &= IIf(_Where <> String.Empty, " where " & _Where, "")
            ' Reset again, so the text after the join and the final where check at the end both
            ' start from an empty condition.
            _Where = String.Empty
            _DB._StrSql &= ") as Tb22"
            '-----------------------------------
            _DB._StrSql &= " on "
            ' The join matches the two aliases on their ID columns. These names must be columns
            ' that ClsPrs._GetSqlCommand and ClsTbHBedehiKosorData._GetSqlCommand put in their
            ' select lists.
            _DB._StrSql &= "Tb22.ID_TbPrs" & " = "
            _DB._StrSql &= "Tb32.ID_TBPrs"

        Else

            ' The plain branch builds the same Tb32 subquery, but its select list uses
            ' _Select_Source_By_Caption. Every condition compares the stored column directly to
            ' its parameter, with the same parameter names as the encrypted branch.
            _DB._StrSql &= " ( Select " & ClsTbHBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb32"
            '-------------------------
            If Not _info_1._ID_TbHokms = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col309=@ID_TbHokms"
                _DB._lstParameterName.Add("@ID_TbHokms")
                _DB._lstParameterValue.Add(_info_1._ID_TbHokms)
            End If
            '-------------------------
            If Not _info_1._ID_TbHBedehiKosor = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col304=@ID_TbHBedehiKosor"
                _DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._ID_TBPrs = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col305=@ID_TBPrs"
                ' Adds @ID_TBPrs once for both subqueries, as in the encrypted branch.
                _DB._lstParameterName.Add("@ID_TBPrs")
                _DB._lstParameterValue.Add(_info_1._ID_TBPrs)
            End If
            '================================
            If Not _info_1._Mabna = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col310=@Mabna"
                _DB._lstParameterName.Add("@Mabna")
                _DB._lstParameterValue.Add(_info_1._Mabna)
            End If
            '----------------------------'
            If Not _info_1._mah = 0 Then
                ' As before, each numeric filter left at zero leaves its column unfiltered.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col314=@mah"
                _DB._lstParameterName.Add("@mah")
                _DB._lstParameterValue.Add(_info_1._mah)
            End If
            'Rooz
            If Not _info_1._roz = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col315=@roz"
                _DB._lstParameterName.Add("@roz")
                _DB._lstParameterValue.Add(_info_1._roz)
            End If
            '-----------------------------
            If Not _info_1._sal = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col313=@sal"
                _DB._lstParameterName.Add("@sal")
                _DB._lstParameterValue.Add(_info_1._sal)
            End If
            '================================
            If Not _info_1._ID_Log_TbHBedehiKosor = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col311=@ID_Log_TbHBedehiKosor"
                _DB._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_Log_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._Sahm_Mostakhdem = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col312=@Sahm_Mostakhdem"
                _DB._lstParameterName.Add("@Sahm_Mostakhdem")
                _DB._lstParameterValue.Add(_info_1._Sahm_Mostakhdem)
            End If
            '-----------------------------
            If Not _info_1._Type_Bedhi = Nothing Or _info_1._Update_Type_Bedhi = _Updated._Yes Then
                ' Same rule as the encrypted branch: a default _Type_Bedhi adds this equality only
                ' when _Update_Type_Bedhi is _Updated._Yes.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col316=@Type_Bedhi"
                _DB._lstParameterName.Add("@Type_Bedhi")
                _DB._lstParameterValue.Add(_info_1._Type_Bedhi)
            End If
            '----------------------------------------------------------------
            If Not _info_1._ID_Mantaghe = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col2287=@ID_Mantaghe_TbHBedhiKosor"
                _DB._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                _DB._lstParameterValue.Add(_info_1._ID_Mantaghe)
            End If
            '----------------------------------------------------------------
            If Not _info_1._TedadGhest = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col610=@TedadGhest"
                _DB._lstParameterName.Add("@TedadGhest")
                _DB._lstParameterValue.Add(_info_1._TedadGhest)
            End If
            '================================
            If Not _info_1._FiGhest = 0 Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col611=@FiGhest"
                _DB._lstParameterName.Add("@FiGhest")
                _DB._lstParameterValue.Add(_info_1._FiGhest)
            End If
            '----------------------------'
            If Not _info_1._Sn_HBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col306=@Sn_HBedehiKosor"
                _DB._lstParameterName.Add("@Sn_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._Sn_HBedehiKosor)
            End If
            '----------------------------'
            If Not _info_1._Dt_HBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col307=@Dt_HBedehiKosor"
                _DB._lstParameterName.Add("@Dt_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._Dt_HBedehiKosor)
            End If
            '----------------------------'
            If Not _info_1._DtSodor_HBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col308=@DtSodor_HBedehiKosor"
                _DB._lstParameterName.Add("@DtSodor_HBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._DtSodor_HBedehiKosor)
            End If
            '----------------------------'
            If Not _info_1._DtEjra_TbHBedehiKosor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col941=@DtEjra_TbHBedehiKosor"
                _DB._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_info_1._DtEjra_TbHBedehiKosor)
            End If
            '================================
            If Not _info_1._Status = _StateHokm._None Then
                ' Any status other than _StateHokm._None adds an equality on Col612.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col612=@Status"
                _DB._lstParameterName.Add("@Status")
                _DB._lstParameterValue.Add(_info_1._Status)
            End If
            '================================
            If Not IsNothing(_lst) AndAlso Not _lst.Count = 0 Then

                ' This is a literal ID list again. For _lst holding 7 alone the loop does not run,
                ' and the clause is Tb32.Col304 in ( 7).
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col304 in ( " & _lst(0)
                For k = 1 To _lst.Count - 1
                    _Where &= "," & _lst(k)
                Next
                _Where &= ")"

            End If
            '================================
            If Not IsNothing(_lst_prs) AndAlso Not _lst_prs.Count = 0 Then

                ' Col305 is limited to the _lst_prs IDs here, and Tb22.Col170 is limited to the
                ' same IDs further down.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb32.Col305 in ( " & _lst_prs(0)
                For l = 1 To _lst_prs.Count - 1
                    _Where &= "," & _lst_prs(l)
                Next
                _Where &= ")"

            End If
            '----------------
            Select Case _info._Selection

                ' Col311 must be present for Logged and NULL for NotLogged. This switch reads
                ' _info rather than _info_1.
                Case ClsTbHBedehiKosor_Print.Selection.Logged
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col311 Is Not NULL "

                Case ClsTbHBedehiKosor_Print.Selection.NotLogged
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col311 Is NULL "

            End Select
            '================================
            Select Case _info._Selected_Type
                ' Same run-time Case value as in the encrypted branch: None is matched only when
                ' _Update_Type_Bedhi is _Updated._Yes. The coalesce maps a NULL Col316 to 0, so
                ' rows with type 0 or with no type pass.
                Case IIf(_info_1._Update_Type_Bedhi = _Updated._Yes, _TypeBedehiKosor.None, -1)
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "("
                    _Where &= "coalesce(Tb32.Col316,0) = 0 "
                    _Where &= " or Tb32.Col316 is NULL "
                    _Where &= ")"
                Case _TypeBedehiKosor.GhirRasmi_TamamVaght
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    ' The enum member is written into the text as its number; for example, a
                    ' member with value 2 gives Tb32.Col316 = 2.
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.GhirRasmi_TamamVaght
                Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                Case _TypeBedehiKosor.Erfaghi_Estesnaii
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Estesnaii
                Case _TypeBedehiKosor.Erfaghi_Razmande
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Razmande
                Case _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                    _Where &= IIf(_Where <> String.Empty, " and ", "")
                    _Where &= "Tb32.Col316 = " & _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
            End Select
            '================================
            _DB._StrSql &= IIf(_Where <> String.Empty, " where " & _Where, "")
            _Where = String.Empty
            ' Closes the Tb32 subquery. The join type below follows the same rule as in the
            ' encrypted branch.
            _DB._StrSql &= ") as Tb32"
            ' The nine Tb22 text filters are concatenated and compared with String.Empty. With
            ' only _Code set to 123, the result is 123, so the join is inner and only Tb32 rows
            ' whose ID_TBPrs finds a matching Tb22 row are returned. _ID_TBPrs and _lst_prs do not
            ' take part in this choice, so on their own they keep the left outer join.
            _DB._StrSql &= IIf(_info_1._Name & _info_1._Family & _info_1._NFather & _info_1._Code & _info_1._CMeli & _info_1._ShMostakhdem & _info_1._ShSh & _info_1._MSodor & _info_1._DtBorn = String.Empty, " Left Outer Join (", " Inner Join (")
            '----------------
            _DB._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
            '----------------
            If Not _info_1._ID_TBPrs = 0 Then
                ' As in the encrypted branch, no parameter is added for this clause; it relies on
                ' the one added in the Tb32 part.
                _Where &= "Tb22.Col170=@ID_TbPrs"
            End If
            '================================
            If Not _info_1._Name = String.Empty Then
                ' The Tb22 text filters are compared directly to their columns, with parameter
                ' names identical to those in the encrypted branch.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col136=@Name"
                _DB._lstParameterName.Add("@Name")
                _DB._lstParameterValue.Add(_info_1._Name)
            End If
            '----------------------
            If Not _info_1._Family = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col137=@Family"
                _DB._lstParameterName.Add("@Family")
                _DB._lstParameterValue.Add(_info_1._Family)
            End If
            '----------------------
            If Not _info_1._NFather = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col138=@NFather"
                _DB._lstParameterName.Add("@NFather")
                _DB._lstParameterValue.Add(_info_1._NFather)
            End If
            '-------------------------------
            If Not _info_1._Code = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col135=@Code"
                _DB._lstParameterName.Add("@Code")
                _DB._lstParameterValue.Add(_info_1._Code)
            End If
            '-------------------------------
            If Not _info_1._CMeli = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col139=@CMeli"
                _DB._lstParameterName.Add("@CMeli")
                _DB._lstParameterValue.Add(_info_1._CMeli)
            End If
            '-------------------------------
            If Not _info_1._ShMostakhdem = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col168=@ShMostakhdem"
                _DB._lstParameterName.Add("@ShMostakhdem")
                _DB._lstParameterValue.Add(_info_1._ShMostakhdem)
            End If
            '-------------------------------
            If Not _info_1._ShSh = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col140=@ShSh"
                _DB._lstParameterName.Add("@ShSh")
                _DB._lstParameterValue.Add(_info_1._ShSh)
            End If
            '-------------------------------                        
            If Not _info_1._MSodor = String.Empty Then
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col143=@MSodor"
                _DB._lstParameterName.Add("@MSodor")
                _DB._lstParameterValue.Add(_info_1._MSodor)
            End If
            '----------------------------'
            If Not _info_1._DtBorn = String.Empty Then
                ' _DtBorn is matched against Col142 through the parameter @Col142.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col142=@Col142"
                _DB._lstParameterName.Add("@Col142")
                _DB._lstParameterValue.Add(_info_1._DtBorn)
            End If
            '================================
            If Not IsNothing(_lst_prs) AndAlso Not _lst_prs.Count = 0 Then

                ' Same literal list as the Tb32 Col305 clause, keeping both sides of the join to
                ' those IDs.
                _Where &= IIf(_Where <> String.Empty, " and ", "") & "Tb22.Col170 in ( " & _lst_prs(0)
                For m = 1 To _lst_prs.Count - 1
                    _Where &= "," & _lst_prs(m)
                Next
                _Where &= ")"

            End If
            '----------------
            _DB._StrSql &= IIf(_Where <> String.Empty, " where " & _Where, "")
            ' Reset so that nothing from the Tb22 conditions is appended again after the join.
            _Where = String.Empty
            _DB._StrSql &= ") as Tb22"
            '-----------------------------------
            _DB._StrSql &= " on "
            ' Joins on the ID columns exposed by the two subqueries' select lists, as in the
            ' encrypted branch.
            _DB._StrSql &= "Tb22.ID_TbPrs" & " = "
            _DB._StrSql &= "Tb32.ID_TBPrs"


        End If

        ' Releases the local reference to the filter values; nothing reads _info_1 after this.
        _info_1 = Nothing
        '-------------------------
        _DB._StrSql &= IIf(_Where <> String.Empty, " where " & _Where, "")
        ' The statement and the two parallel parameter lists held by _DB go to _ReadData together
        ' with a new ClsTbHBedehiKosor_Print, and its result is returned to the caller.
        Return _DB._ReadData(New ClsTbHBedehiKosor_Print)

    End Function
    '=================================================================

#End Region

End Class
