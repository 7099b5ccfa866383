' Builds and runs a one-row INSERT into table Tb22 from the fields of a ClsPrs.InfoTable. _Insert
' checks the record's fields in a fixed order. For every field that holds a value, or whose update
' flag is set, it appends a column name, a value expression and a named parameter to a ClsDataBase
' object. It then hands that object to _InsertData and returns its Long result. Column and value
' text are built as two comma-separated strings that must stay in step, and a Boolean decides when
' a separator is needed and whether the statement gets its lists at all. Network or
' Local_SqlExperss targets with no explicit database type take each value expression from
' ClsGlobal._GetString_EncryptByPassPhrase; every other case writes plain @-placeholders.
Partial Public Class ClsPrsAccess

    
    ''' <summary>
    ''' Returns whatever _InsertData returns for the statement built here. _Var_TypeDatabase selects
    ''' one of the two branches below and is also passed on to _InsertData together with _StrPath.
    ''' With the defaults (None and an empty path), the branch depends on _Current_DataBase. A field
    ''' left at its default is not named in the column list at all, so under normal INSERT rules
    ''' that column gets the table's default or NULL.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsPrs.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As Long

        ' Flg stays False until the first column is added. After that it makes every later block
        ' put a comma before its text in both lists, and at the end it decides whether the column
        ' and value lists are appended to the statement.
        Dim Flg As Boolean
        ' _Class carries the SQL text plus two parallel lists of parameter names and parameter
        ' values. Entry i of one belongs with entry i of the other, so every block below adds to
        ' both lists or to neither.
        Dim _Class As New ClsDataBase
        ' This is only the opening of the statement; the column list, the closing parenthesis and
        ' the VALUES part are added after all fields have been examined.
        _Class._StrSql = "Insert Into Tb22 ( "
        ' Comma-separated target columns, in the order the blocks below run, e.g. "Col164,Col1046"
        ' after Address and Rank.
        Dim _ColName As String = String.Empty
        ' Value expressions for the columns in _ColName, one per column and in the same position.
        ' A count or order mismatch between the two strings would put data in the wrong column or
        ' make the INSERT invalid.
        Dim _ColValue As String = String.Empty


        ' Flg is cleared before any field is checked, so the first qualifying field is written
        ' without a leading comma.
        Flg = False

        ' Inside this block every ._Field reads a member of _info, which the method reads and
        ' never changes.
        With _info

            ' Picks how value expressions are written. The first branch, which uses the
            ' pass-phrase helper, runs only when the type is None and _Current_DataBase is Network
            ' or Local_SqlExperss. An explicit type such as Send, or None with any other current
            ' database, falls to the plain-placeholder branch. Example: None with Network takes
            ' the first branch, while Send with Network takes the Else branch. And and Or here
            ' evaluate all their operands, which has no side effect because each operand is a
            ' simple comparison.
            If _Var_TypeDatabase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' Address is the first field checked, so it never needs a leading comma. VB string
                ' comparison treats Nothing as equal to String.Empty, so an address that is
                ' Nothing is skipped just like "".
                If ._Adress <> String.Empty Then
                    Flg = True
                    ' Plain assignment here has the same effect as appending, because _ColName is
                    ' still empty at this point.
                    _ColName = "Col164"
                    ' The text placed in the VALUES list comes from
                    ' ClsGlobal._GetString_EncryptByPassPhrase. It is called with the parameter
                    ' name, without the @, twice and with _TypeItem._Insert_Value. The field's
                    ' data is not put into this text; it travels separately as the @Address
                    ' parameter registered just below.
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Address", "Address", _TypeItem._Insert_Value)
                    ' The name and its value are added one after the other, so the two parameter
                    ' lists keep the same length and order.
                    _Class._lstParameterName.Add("@Address")
                    _Class._lstParameterValue.Add(._Adress)
                End If

                ' This test compares with Nothing rather than String.Empty. For a value type that
                ' skips the type's default, so a Rank of 0 leaves Col1046 out of the INSERT
                ' entirely. For a String it behaves exactly like the String.Empty test.
                If ._Rank <> Nothing Then
                    ' Every block below uses this separator pattern: if an earlier field was
                    ' written, a comma goes onto both strings before this field's text. Example:
                    ' after Address, _ColName "Col164" becomes "Col164,Col1046", and _ColValue
                    ' gets its comma at the same point.
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    ' Flg is set even when it is already True, so whichever field happens to
                    ' qualify first switches separators on for all later fields.
                    Flg = True
                    _ColName += "Col1046"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Rank", "Rank", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Rank")
                    _Class._lstParameterValue.Add(._Rank)
                End If

                ' This field is tested as a string, so an empty or Nothing value means Col2292 is
                ' not written.
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2292"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("FlgCheck_Id_Mantaghe_TbPrs", "FlgCheck_Id_Mantaghe_TbPrs", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _Class._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                End If

                ' GradeRotbe follows the same default-value rule as Rank, so a default GradeRotbe
                ' never reaches Col1047.
                If ._GradeRotbe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col1047"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("GradeRotbe", "GradeRotbe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@GradeRotbe")
                    _Class._lstParameterValue.Add(._GradeRotbe)
                End If

                ' DtMoafiatKosor is tested only for emptiness and passed on unchanged; no format
                ' check happens in this method.
                If ._DtMoafiatKosor <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2147"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("DtMoafiatKosor", "DtMoafiatKosor", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@DtMoafiatKosor")
                    _Class._lstParameterValue.Add(._DtMoafiatKosor)
                End If

                ' The remaining blocks repeat the Rank pattern in order: test the field, add the
                ' optional comma, append the column, append the helper's expression named after
                ' the parameter, then add name and value to the parameter lists.
                If ._Bimeh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col154"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Bimeh", "Bimeh", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Bimeh")
                    _Class._lstParameterValue.Add(._Bimeh)
                End If

                ' ID_Mantaghe uses the Nothing test, so a default value, 0 if the field is
                ' numeric, leaves Col722 out rather than storing it.
                If ._ID_Mantaghe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col722"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe", "ID_Mantaghe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ID_Mantaghe")
                    _Class._lstParameterValue.Add(._ID_Mantaghe)
                End If

                ' CMeli goes to Col139. The columns in this branch are not written in numeric
                ' order; the VALUES list follows block order, and that shared order is what keeps
                ' columns and values matched.
                If ._CMeli <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col139"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("CMeli", "CMeli", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@CMeli")
                    _Class._lstParameterValue.Add(._CMeli)
                End If

                ' Code goes into Col135. A string made only of spaces is not equal to
                ' String.Empty, so it counts as a value and is written.
                If ._Code <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col135"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Code", "Code", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Code")
                    _Class._lstParameterValue.Add(._Code)
                End If

                ' Cshobe goes to Col163 and Nshobe further down goes to Col162. The two are tested
                ' independently, so either can be written without the other.
                If ._Cshobe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col163"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Cshobe", "Cshobe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Cshobe")
                    _Class._lstParameterValue.Add(._Cshobe)
                End If

                ' DtBargharari goes into Col158 as the raw string, with nothing converted before
                ' it is passed.
                If ._DtBargharari <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col158"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("DtBargharari", "DtBargharari", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@DtBargharari")
                    _Class._lstParameterValue.Add(._DtBargharari)
                End If

                ' dtBazneshastegi goes to Col156. The helper and parameter use the lower-case d
                ' exactly as the field does.
                If ._dtBazneshastegi <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col156"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("dtBazneshastegi", "dtBazneshastegi", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@dtBazneshastegi")
                    _Class._lstParameterValue.Add(._dtBazneshastegi)
                End If

                ' DtBorn goes to Col142. It is tested separately from MBorn further down, which
                ' goes to Col177.
                If ._DtBorn <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col142"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("DtBorn", "DtBorn", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@DtBorn")
                    _Class._lstParameterValue.Add(._DtBorn)
                End If

                ' dtEstekhdam goes to Col149 and TypeEstekhdam further down goes to Col178. Each
                ' is included only when its own string is non-empty.
                If ._dtEstekhdam <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col149"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("dtEstekhdam", "dtEstekhdam", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@dtEstekhdam")
                    _Class._lstParameterValue.Add(._dtEstekhdam)
                End If

                ' DtFot goes into Col157. As with the other string fields, Nothing and "" both
                ' skip the column.
                If ._DtFot <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col157"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("DtFot", "DtFot", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@DtFot")
                    _Class._lstParameterValue.Add(._DtFot)
                End If

                ' DtMadrak goes to Col145 and ReshteMadrak goes to Col146. The madrak field, which
                ' uses the Nothing test instead, goes to Col210.
                If ._DtMadrak <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col145"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("DtMadrak", "DtMadrak", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@DtMadrak")
                    _Class._lstParameterValue.Add(._DtMadrak)
                End If
                ' TypeSandoughBazneshastegi goes to Col148. Its helper name and parameter name
                ' both spell out the full field name.
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col148"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("TypeSandoughBazneshastegi", "TypeSandoughBazneshastegi", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If

                ' Family's emptiness is tested on the raw field, but the value stored is what
                ' ClsGlobal._FixFarsi returns. Name and NFather below are handled the same way;
                ' every other field is passed as it stands.
                If ._Family <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col137"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Family", "Family", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Family")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If

                ' Isar goes to Col147, and an empty string skips it.
                If ._Isar <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col147"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Isar", "Isar", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Isar")
                    _Class._lstParameterValue.Add(._Isar)
                End If

                ' Jensiat goes into Col144 and is skipped when empty. No default value is supplied
                ' for it here.
                If ._Jensiat <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col144"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Jensiat", "Jensiat", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Jensiat")
                    _Class._lstParameterValue.Add(._Jensiat)
                End If

                ' kPosti goes to Col167 and keeps its lower-case k in both the helper name and the
                ' parameter name.
                If ._kPosti <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col167"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("kPosti", "kPosti", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@kPosti")
                    _Class._lstParameterValue.Add(._kPosti)
                End If

                ' madrak is compared with Nothing rather than String.Empty. For a String the two
                ' tests behave alike under VB comparison; for a numeric field a 0 is skipped.
                If ._madrak <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col210"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("madrak", "madrak", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@madrak")
                    _Class._lstParameterValue.Add(._madrak)
                End If

                ' mBargharariHoghogh goes into Col159 when non-empty.
                If ._mBargharariHoghogh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col159"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("mBargharariHoghogh", "mBargharariHoghogh", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@mBargharariHoghogh")
                    _Class._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                ' Mob goes to Col166 and Tel further down goes to Col165. Both are stored as raw
                ' strings with no trimming.
                If ._Mob <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col166"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Mob", "Mob", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Mob")
                    _Class._lstParameterValue.Add(._Mob)
                End If

                ' MsBargharari goes to Col155 and MSodor below goes to Col143. Each is written
                ' only when its own text is non-empty.
                If ._MsBargharari <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col155"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("MsBargharari", "MsBargharari", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@MsBargharari")
                    _Class._lstParameterValue.Add(._MsBargharari)
                End If

                If ._MSodor <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col143"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("MSodor", "MSodor", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@MSodor")
                    _Class._lstParameterValue.Add(._MSodor)
                End If

                ' As with Family, the stored Name is the result of ClsGlobal._FixFarsi, while the
                ' emptiness test uses the unconverted field.
                If ._Name <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col136"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Name", "Name", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Name")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If

                ' Nbank goes to Col160 and ShHesab goes to Col161. They are independent, so either
                ' can be stored alone.
                If ._Nbank <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col160"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Nbank", "Nbank", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Nbank")
                    _Class._lstParameterValue.Add(._Nbank)
                End If

                ' NFather is also converted through ClsGlobal._FixFarsi before being stored in
                ' Col138.
                If ._NFather <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col138"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("NFather", "NFather", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@NFather")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._NFather))
                End If

                ' Nshobe goes into Col162 when non-empty.
                If ._Nshobe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col162"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Nshobe", "Nshobe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Nshobe")
                    _Class._lstParameterValue.Add(._Nshobe)
                End If

                ' The Post text goes to Col151 and ID_TbPost goes to Col2128. Each has its own
                ' test, so either, both or neither may be written.
                If ._Post <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col151"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Post", "Post", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Post")
                    _Class._lstParameterValue.Add(._Post)
                End If

                ' ID_TbPost is compared with 0, so a zero id leaves Col2128 out instead of writing
                ' 0.
                If ._ID_TbPost <> 0 Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2128"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPost", "ID_TbPost", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ID_TbPost")
                    _Class._lstParameterValue.Add(._ID_TbPost)
                End If

                ' Raste goes into Col150 when non-empty.
                If ._Raste <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col150"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Raste", "Raste", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Raste")
                    _Class._lstParameterValue.Add(._Raste)
                End If

                ' ReshteMadrak goes into Col146 when non-empty.
                If ._ReshteMadrak <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col146"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ReshteMadrak", "ReshteMadrak", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ReshteMadrak")
                    _Class._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' The field is _Rotbe, but the helper name and the parameter are both
                ' RotbeShoghli. The same name appears in both calls and in the Else branch.
                If ._Rotbe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col152"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("RotbeShoghli", "RotbeShoghli", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@RotbeShoghli")
                    _Class._lstParameterValue.Add(._Rotbe)
                End If

                ' PerfectTalent goes to Col2134 and is skipped when empty.
                If ._PerfectTalent <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2134"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("PerfectTalent", "PerfectTalent", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@PerfectTalent")
                    _Class._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Sabghe goes into Col169 when non-empty.
                If ._Sabghe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col169"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Sabghe", "Sabghe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Sabghe")
                    _Class._lstParameterValue.Add(._Sabghe)
                End If

                ' The field is SerialSh, but the helper and parameter use the lower-case serialSh,
                ' spelled identically in both calls.
                If ._SerialSh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col141"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("serialSh", "serialSh", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@serialSh")
                    _Class._lstParameterValue.Add(._SerialSh)
                End If

                ' ShHesab goes to Col161 when non-empty.
                If ._ShHesab <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col161"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ShHesab", "ShHesab", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ShHesab")
                    _Class._lstParameterValue.Add(._ShHesab)
                End If

                ' ShMostakhdem goes into Col168 when non-empty.
                If ._ShMostakhdem <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col168"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ShMostakhdem", "ShMostakhdem", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ShMostakhdem")
                    _Class._lstParameterValue.Add(._ShMostakhdem)
                End If

                ' ShSh goes to Col140 when non-empty. It is checked separately from SerialSh.
                If ._ShSh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col140"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ShSh", "ShSh", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ShSh")
                    _Class._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe uses the Nothing test, so its default value leaves Col153 out.
                If ._Tabaghe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col153"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Tabaghe", "Tabaghe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Tabaghe")
                    _Class._lstParameterValue.Add(._Tabaghe)
                End If

                ' Tel goes into Col165 when non-empty.
                If ._Tel <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col165"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Tel", "Tel", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Tel")
                    _Class._lstParameterValue.Add(._Tel)
                End If

                ' The field _tedad is sent under the name Tedad into Col171.
                If ._tedad <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col171"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Tedad", "Tedad", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Tedad")
                    _Class._lstParameterValue.Add(._tedad)
                End If

                ' Month and Day are separate string fields going to Col172 and Col173. Either one
                ' may be written without the other.
                If ._Month <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col172"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Month", "Month", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Month")
                    _Class._lstParameterValue.Add(._Month)
                End If

                ' Day goes to Col173 and is not checked against Month in any way.
                If ._Day <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col173"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Day", "Day", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Day")
                    _Class._lstParameterValue.Add(._Day)
                End If
                ' TypeEstekhdam goes to Col178 when non-empty.
                If ._TypeEstekhdam <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col178"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("TypeEstekhdam", "TypeEstekhdam", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@TypeEstekhdam")
                    _Class._lstParameterValue.Add(._TypeEstekhdam)
                End If
                ' The field MBorn is sent under the name Mborn, with that casing used in both the
                ' helper call and the parameter list.
                If ._MBorn <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col177"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Mborn", "Mborn", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Mborn")
                    _Class._lstParameterValue.Add(._MBorn)
                End If
                ' SeriHarf goes to Col174 and SeriNumber goes to Col175, each tested on its own.
                If ._SeriHarf <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col174"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("SeriHarf", "SeriHarf", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@SeriHarf")
                    _Class._lstParameterValue.Add(._SeriHarf)
                End If
                ' SeriNumber is held and tested as a string, so "0" counts as a value and is
                ' written.
                If ._SeriNumber <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col175"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("SeriNumber", "SeriNumber", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@SeriNumber")
                    _Class._lstParameterValue.Add(._SeriNumber)
                End If

                ' RozTagrobe, MahTagrobe and SalTagrobe are tested independently, so any subset of
                ' Col244, Col243 and Col241 may be written. A default value in one of them drops
                ' only that column.
                If ._RozTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col244"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("RozTagrobe", "RozTagrobe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@RozTagrobe")
                    _Class._lstParameterValue.Add(._RozTagrobe)
                End If


                ' MahTagrobe goes into Col243, which sits after Col244 in the column list because
                ' block order, not column number, sets the order.
                If ._MahTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col243"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("MahTagrobe", "MahTagrobe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@MahTagrobe")
                    _Class._lstParameterValue.Add(._MahTagrobe)
                End If

                ' SalTagrobe goes into Col241; a default value skips it.
                If ._SalTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col241"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("SalTagrobe", "SalTagrobe", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@SalTagrobe")
                    _Class._lstParameterValue.Add(._SalTagrobe)
                End If

                ' SnDaftarKol goes to Col454 when non-empty.
                If ._SnDaftarKol <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col454"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("SnDaftarKol", "SnDaftarKol", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@SnDaftarKol")
                    _Class._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' The field SnForm is sent under the name Sn_Form, and the underscore form appears
                ' in both the helper call and the parameter list.
                If ._SnForm <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col455"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Sn_Form", "Sn_Form", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Sn_Form")
                    _Class._lstParameterValue.Add(._SnForm)
                End If

                ' The field DtForm is sent under the name Dt_Form into Col456.
                If ._DtForm <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col456"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Dt_Form", "Dt_Form", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Dt_Form")
                    _Class._lstParameterValue.Add(._DtForm)
                End If

                ' GorohErfaghi uses the Nothing test, so its default leaves Col594 out.
                If ._GorohErfaghi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col594"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("GorohErfaghi", "GorohErfaghi", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@GorohErfaghi")
                    _Class._lstParameterValue.Add(._GorohErfaghi)
                End If

                ' The update flag lets a caller store an explicit zero. Example: ChildNo 0 with
                ' _Update_ChildNo = _Updated._Yes writes 0 to Col966, and ChildNo 0 without the
                ' flag leaves Col966 out. ChildNo 2 is written either way.
                If ._ChildNo <> 0 Or ._Update_ChildNo = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col966"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("ChildNo", "ChildNo", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@ChildNo")
                    _Class._lstParameterValue.Add(._ChildNo)
                End If

                ' GorohTashvighi goes to Col593 and GorohErfaghi to Col594; each is skipped on its
                ' own default.
                If ._GorohTashvighi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col593"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("GorohTashvighi", "GorohTashvighi", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@GorohTashvighi")
                    _Class._lstParameterValue.Add(._GorohTashvighi)
                End If

                ' TabagheTashvighi goes to Col828 and is skipped at its default value.
                If ._TabagheTashvighi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col828"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("TabagheTashvighi", "TabagheTashvighi", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@TabagheTashvighi")
                    _Class._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' StateBaz goes into Col176 unless it holds its default.
                If ._StateBaz <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col176"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("StateBaz", "StateBaz", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@StateBaz")
                    _Class._lstParameterValue.Add(._StateBaz)
                End If

                ' This is the same override as ChildNo. With _Update_Status_Taahol =
                ' _Updated._Yes, Col888 is written even when Status_Taahol holds its default.
                If ._Status_Taahol <> Nothing Or ._Update_Status_Taahol = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col888"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Status_Taahol", "Status_Taahol", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Status_Taahol")
                    _Class._lstParameterValue.Add(._Status_Taahol)
                End If

                ' RegionShahrdari_TbPrs accepts the same override, so its default value can be
                ' stored deliberately in Col889.
                If ._RegionShahrdari_TbPrs <> Nothing Or ._Update_RegionShahrdari_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col889"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("RegionShahrdari_TbPrs", "RegionShahrdari_TbPrs", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@RegionShahrdari_TbPrs")
                    _Class._lstParameterValue.Add(._RegionShahrdari_TbPrs)
                End If

                ' InsuranceOmr_TbPrs goes to Col890, either when it differs from its default or
                ' when its update flag is _Updated._Yes.
                If ._InsuranceOmr_TbPrs <> Nothing Or ._Update_InsuranceOmr_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col890"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("InsuranceOmr_TbPrs", "InsuranceOmr_TbPrs", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@InsuranceOmr_TbPrs")
                    _Class._lstParameterValue.Add(._InsuranceOmr_TbPrs)
                End If
                ' StatusWife_TbPrs goes to Col891 under the same value-or-flag rule.
                If ._StatusWife_TbPrs <> Nothing Or ._Update_StatusWife_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col891"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("StatusWife_TbPrs", "StatusWife_TbPrs", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@StatusWife_TbPrs")
                    _Class._lstParameterValue.Add(._StatusWife_TbPrs)
                End If
                ' When the Dt_Ejra flag is _Updated._Yes, the field's current text is passed as
                ' the parameter even if it is empty.
                If ._Dt_Ejra <> String.Empty Or ._Update_Dt_Ejra = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col892"
                    _ColValue += ClsGlobal._GetString_EncryptByPassPhrase("Dt_Ejra", "Dt_Ejra", _TypeItem._Insert_Value)
                    _Class._lstParameterName.Add("@Dt_Ejra")
                    _Class._lstParameterValue.Add(._Dt_Ejra)
                End If

                If _Var_TypeDatabase = _TypeDataBase.Send Then
                    If ._ID_TbPrs <> 0 Then
                        If Flg = True Then _ColName += "," : _ColValue += ","
                        Flg = True
                        _ColName += "Col170"
                        _ColValue += "@ID_TbPrs"
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If
                End If

            Else '===> access
                ' In this branch each value expression is the literal placeholder matching the
                ' parameter name added with it, so the statement text and the parameter list agree
                ' on both name and position. Address again comes first and sets _ColName by
                ' assignment.
                If ._Adress <> String.Empty Then
                    Flg = True
                    _ColName = "Col164"
                    If ._Adress.Length > 100 Then
                        _ColValue += "@Address"
                        _Class._lstParameterName.Add("@Address")
                        _Class._lstParameterValue.Add(._Adress)
                    Else
                        _ColValue += "@Address"
                        _Class._lstParameterName.Add("@Address")
                        _Class._lstParameterValue.Add(._Adress)
                    End If
                End If

                ' "@Rank" is written into the VALUES text and registered in the name list at the
                ' same step. Both spellings are kept identical.
                If ._Rank <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col1046"
                    _ColValue += "@Rank"
                    _Class._lstParameterName.Add("@Rank")
                    _Class._lstParameterValue.Add(._Rank)
                End If

                ' This branch lists the same fields, columns and parameter names in the same order
                ' as the first branch. A field added to one branch needs the same column and name
                ' in the other.
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2292"
                    _ColValue += "@FlgCheck_Id_Mantaghe_TbPrs"
                    _Class._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _Class._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                End If

                ' GradeRotbe is skipped at its default value, as in the first branch.
                If ._GradeRotbe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col1047"
                    _ColValue += "@GradeRotbe"
                    _Class._lstParameterName.Add("@GradeRotbe")
                    _Class._lstParameterValue.Add(._GradeRotbe)
                End If

                ' DtMoafiatKosor goes to Col2147, written only when the string is non-empty.
                If ._DtMoafiatKosor <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2147"
                    _ColValue += "@DtMoafiatKosor"
                    _Class._lstParameterName.Add("@DtMoafiatKosor")
                    _Class._lstParameterValue.Add(._DtMoafiatKosor)
                End If

                ' Bimeh goes to Col154 when non-empty.
                If ._Bimeh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col154"
                    _ColValue += "@Bimeh"
                    _Class._lstParameterName.Add("@Bimeh")
                    _Class._lstParameterValue.Add(._Bimeh)
                End If

                ' ID_Mantaghe keeps the Nothing test here as well, so a default value drops
                ' Col722.
                If ._ID_Mantaghe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col722"
                    _ColValue += "@ID_Mantaghe"
                    _Class._lstParameterName.Add("@ID_Mantaghe")
                    _Class._lstParameterValue.Add(._ID_Mantaghe)
                End If

                ' CMeli goes to Col139; text made only of spaces still counts as present.
                If ._CMeli <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col139"
                    _ColValue += "@CMeli"
                    _Class._lstParameterName.Add("@CMeli")
                    _Class._lstParameterValue.Add(._CMeli)
                End If

                ' Code goes to Col135 with the "@Code" placeholder.
                If ._Code <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col135"
                    _ColValue += "@Code"
                    _Class._lstParameterName.Add("@Code")
                    _Class._lstParameterValue.Add(._Code)
                End If

                ' Cshobe goes to Col163 with the "@Cshobe" placeholder.
                If ._Cshobe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col163"
                    _ColValue += "@Cshobe"
                    _Class._lstParameterName.Add("@Cshobe")
                    _Class._lstParameterValue.Add(._Cshobe)
                End If

                ' DtBargharari goes to Col158 and is passed as raw text.
                If ._DtBargharari <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col158"
                    _ColValue += "@DtBargharari"
                    _Class._lstParameterName.Add("@DtBargharari")
                    _Class._lstParameterValue.Add(._DtBargharari)
                End If

                If ._dtBazneshastegi <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col156"
                    _ColValue += "@dtBazneshastegi"
                    _Class._lstParameterName.Add("@dtBazneshastegi")
                    _Class._lstParameterValue.Add(._dtBazneshastegi)
                End If

                If ._DtBorn <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col142"
                    _ColValue += "@DtBorn"
                    _Class._lstParameterName.Add("@DtBorn")
                    _Class._lstParameterValue.Add(._DtBorn)
                End If

                ' dtEstekhdam goes to Col149 and keeps its lower-case d.
                If ._dtEstekhdam <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col149"
                    _ColValue += "@dtEstekhdam"
                    _Class._lstParameterName.Add("@dtEstekhdam")
                    _Class._lstParameterValue.Add(._dtEstekhdam)
                End If

                If ._DtFot <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col157"
                    _ColValue += "@DtFot"
                    _Class._lstParameterName.Add("@DtFot")
                    _Class._lstParameterValue.Add(._DtFot)
                End If

                ' DtMadrak goes to Col145 when non-empty.
                If ._DtMadrak <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col145"
                    _ColValue += "@DtMadrak"
                    _Class._lstParameterName.Add("@DtMadrak")
                    _Class._lstParameterValue.Add(._DtMadrak)
                End If
                ' TypeSandoughBazneshastegi goes to Col148 with the full-name placeholder.
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col148"
                    _ColValue += "@TypeSandoughBazneshastegi"
                    _Class._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Class._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                ' Family is converted through ClsGlobal._FixFarsi in this branch too, so both
                ' branches store the same text.
                If ._Family <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col137"
                    _ColValue += "@Family"
                    _Class._lstParameterName.Add("@Family")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If

                ' Isar goes to Col147 when non-empty.
                If ._Isar <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col147"
                    _ColValue += "@Isar"
                    _Class._lstParameterName.Add("@Isar")
                    _Class._lstParameterValue.Add(._Isar)
                End If

                ' Jensiat goes to Col144 when non-empty.
                If ._Jensiat <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col144"
                    _ColValue += "@Jensiat"
                    _Class._lstParameterName.Add("@Jensiat")
                    _Class._lstParameterValue.Add(._Jensiat)
                End If

                ' kPosti goes to Col167 with the "@kPosti" placeholder.
                If ._kPosti <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col167"
                    _ColValue += "@kPosti"
                    _Class._lstParameterName.Add("@kPosti")
                    _Class._lstParameterValue.Add(._kPosti)
                End If

                ' madrak uses the Nothing test, matching the first branch.
                If ._madrak <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col210"
                    _ColValue += "@madrak"
                    _Class._lstParameterName.Add("@madrak")
                    _Class._lstParameterValue.Add(._madrak)
                End If

                ' mBargharariHoghogh goes to Col159 when non-empty.
                If ._mBargharariHoghogh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col159"
                    _ColValue += "@mBargharariHoghogh"
                    _Class._lstParameterName.Add("@mBargharariHoghogh")
                    _Class._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                ' Mob goes to Col166 as raw text.
                If ._Mob <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col166"
                    _ColValue += "@Mob"
                    _Class._lstParameterName.Add("@Mob")
                    _Class._lstParameterValue.Add(._Mob)
                End If

                ' MsBargharari goes to Col155 when non-empty.
                If ._MsBargharari <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col155"
                    _ColValue += "@MsBargharari"
                    _Class._lstParameterName.Add("@MsBargharari")
                    _Class._lstParameterValue.Add(._MsBargharari)
                End If

                ' MSodor goes to Col143 when non-empty.
                If ._MSodor <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col143"
                    _ColValue += "@MSodor"
                    _Class._lstParameterName.Add("@MSodor")
                    _Class._lstParameterValue.Add(._MSodor)
                End If

                ' Name is stored through ClsGlobal._FixFarsi, exactly as in the first branch.
                If ._Name <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col136"
                    _ColValue += "@Name"
                    _Class._lstParameterName.Add("@Name")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If

                ' Nbank goes to Col160 when non-empty.
                If ._Nbank <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col160"
                    _ColValue += "@Nbank"
                    _Class._lstParameterName.Add("@Nbank")
                    _Class._lstParameterValue.Add(._Nbank)
                End If

                ' NFather is stored through ClsGlobal._FixFarsi in Col138.
                If ._NFather <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col138"
                    _ColValue += "@NFather"
                    _Class._lstParameterName.Add("@NFather")
                    _Class._lstParameterValue.Add(ClsGlobal._FixFarsi(._NFather))
                End If

                ' Nshobe goes to Col162 when non-empty.
                If ._Nshobe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col162"
                    _ColValue += "@Nshobe"
                    _Class._lstParameterName.Add("@Nshobe")
                    _Class._lstParameterValue.Add(._Nshobe)
                End If

                ' Post goes to Col151, independently of ID_TbPost.
                If ._Post <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col151"
                    _ColValue += "@Post"
                    _Class._lstParameterName.Add("@Post")
                    _Class._lstParameterValue.Add(._Post)
                End If

                ' A zero ID_TbPost leaves Col2128 out.
                If ._ID_TbPost <> 0 Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2128"
                    _ColValue += "@ID_TbPost"
                    _Class._lstParameterName.Add("@ID_TbPost")
                    _Class._lstParameterValue.Add(._ID_TbPost)
                End If

                ' Raste goes to Col150 when non-empty.
                If ._Raste <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col150"
                    _ColValue += "@Raste"
                    _Class._lstParameterName.Add("@Raste")
                    _Class._lstParameterValue.Add(._Raste)
                End If

                ' ReshteMadrak goes to Col146 when non-empty.
                If ._ReshteMadrak <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col146"
                    _ColValue += "@ReshteMadrak"
                    _Class._lstParameterName.Add("@ReshteMadrak")
                    _Class._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' _Rotbe is written through the "@RotbeShoghli" placeholder into Col152, the same
                ' name the first branch uses.
                If ._Rotbe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col152"
                    _ColValue += "@RotbeShoghli"
                    _Class._lstParameterName.Add("@RotbeShoghli")
                    _Class._lstParameterValue.Add(._Rotbe)
                End If

                ' PerfectTalent goes to Col2134 when non-empty.
                If ._PerfectTalent <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col2134"
                    _ColValue += "@PerfectTalent"
                    _Class._lstParameterName.Add("@PerfectTalent")
                    _Class._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Sabghe goes to Col169 when non-empty.
                If ._Sabghe <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col169"
                    _ColValue += "@Sabghe"
                    _Class._lstParameterName.Add("@Sabghe")
                    _Class._lstParameterValue.Add(._Sabghe)
                End If

                ' The lower-case "@serialSh" is used for both the placeholder and the list entry.
                If ._SerialSh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col141"
                    _ColValue += "@serialSh"
                    _Class._lstParameterName.Add("@serialSh")
                    _Class._lstParameterValue.Add(._SerialSh)
                End If

                ' ShHesab goes to Col161 when non-empty.
                If ._ShHesab <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col161"
                    _ColValue += "@ShHesab"
                    _Class._lstParameterName.Add("@ShHesab")
                    _Class._lstParameterValue.Add(._ShHesab)
                End If

                ' ShMostakhdem goes to Col168 when non-empty.
                If ._ShMostakhdem <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col168"
                    _ColValue += "@ShMostakhdem"
                    _Class._lstParameterName.Add("@ShMostakhdem")
                    _Class._lstParameterValue.Add(._ShMostakhdem)
                End If

                ' ShSh goes to Col140 when non-empty.
                If ._ShSh <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col140"
                    _ColValue += "@ShSh"
                    _Class._lstParameterName.Add("@ShSh")
                    _Class._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe's default value leaves Col153 out.
                If ._Tabaghe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col153"
                    _ColValue += "@Tabaghe"
                    _Class._lstParameterName.Add("@Tabaghe")
                    _Class._lstParameterValue.Add(._Tabaghe)
                End If

                ' Tel goes to Col165 as raw text.
                If ._Tel <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col165"
                    _ColValue += "@Tel"
                    _Class._lstParameterName.Add("@Tel")
                    _Class._lstParameterValue.Add(._Tel)
                End If

                ' _tedad is written through "@Tedad" into Col171.
                If ._tedad <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col171"
                    _ColValue += "@Tedad"
                    _Class._lstParameterName.Add("@Tedad")
                    _Class._lstParameterValue.Add(._tedad)
                End If

                ' Month goes to Col172 independently of Day.
                If ._Month <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col172"
                    _ColValue += "@Month"
                    _Class._lstParameterName.Add("@Month")
                    _Class._lstParameterValue.Add(._Month)
                End If

                ' Day goes to Col173 independently of Month.
                If ._Day <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col173"
                    _ColValue += "@Day"
                    _Class._lstParameterName.Add("@Day")
                    _Class._lstParameterValue.Add(._Day)
                End If
                ' TypeEstekhdam goes to Col178 when non-empty.
                If ._TypeEstekhdam <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col178"
                    _ColValue += "@TypeEstekhdam"
                    _Class._lstParameterName.Add("@TypeEstekhdam")
                    _Class._lstParameterValue.Add(._TypeEstekhdam)
                End If
                ' MBorn is written through "@Mborn" into Col177.
                If ._MBorn <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col177"
                    _ColValue += "@Mborn"
                    _Class._lstParameterName.Add("@Mborn")
                    _Class._lstParameterValue.Add(._MBorn)
                End If
                ' SeriHarf goes to Col174, tested separately from SeriNumber.
                If ._SeriHarf <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col174"
                    _ColValue += "@SeriHarf"
                    _Class._lstParameterName.Add("@SeriHarf")
                    _Class._lstParameterValue.Add(._SeriHarf)
                End If
                ' SeriNumber goes to Col175, tested as a string.
                If ._SeriNumber <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col175"
                    _ColValue += "@SeriNumber"
                    _Class._lstParameterName.Add("@SeriNumber")
                    _Class._lstParameterValue.Add(._SeriNumber)
                End If


                ' The three Tagrobe parts are again tested one by one, so only the non-default
                ' ones are written.
                If ._RozTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col244"
                    _ColValue += "@RozTagrobe"
                    _Class._lstParameterName.Add("@RozTagrobe")
                    _Class._lstParameterValue.Add(._RozTagrobe)
                End If


                ' MahTagrobe goes to Col243 unless it holds its default.
                If ._MahTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col243"
                    _ColValue += "@MahTagrobe"
                    _Class._lstParameterName.Add("@MahTagrobe")
                    _Class._lstParameterValue.Add(._MahTagrobe)
                End If

                ' SalTagrobe goes to Col241 unless it holds its default.
                If ._SalTagrobe <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col241"
                    _ColValue += "@SalTagrobe"
                    _Class._lstParameterName.Add("@SalTagrobe")
                    _Class._lstParameterValue.Add(._SalTagrobe)
                End If

                ' SnDaftarKol goes to Col454 when non-empty.
                If ._SnDaftarKol <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col454"
                    _ColValue += "@SnDaftarKol"
                    _Class._lstParameterName.Add("@SnDaftarKol")
                    _Class._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' SnForm is written through "@Sn_Form" into Col455.
                If ._SnForm <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col455"
                    _ColValue += "@Sn_Form"
                    _Class._lstParameterName.Add("@Sn_Form")
                    _Class._lstParameterValue.Add(._SnForm)
                End If

                ' DtForm is written through "@Dt_Form" into Col456.
                If ._DtForm <> String.Empty Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col456"
                    _ColValue += "@Dt_Form"
                    _Class._lstParameterName.Add("@Dt_Form")
                    _Class._lstParameterValue.Add(._DtForm)
                End If

                ' GorohErfaghi's default leaves Col594 out.
                If ._GorohErfaghi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col594"
                    _ColValue += "@GorohErfaghi"
                    _Class._lstParameterName.Add("@GorohErfaghi")
                    _Class._lstParameterValue.Add(._GorohErfaghi)
                End If

                ' The same override as the first branch. Example: ChildNo 0 with the flag
                ' _Updated._Yes writes 0; ChildNo 3 is written with or without the flag.
                If ._ChildNo <> 0 Or ._Update_ChildNo = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col966"
                    _ColValue += "@ChildNo"
                    _Class._lstParameterName.Add("@ChildNo")
                    _Class._lstParameterValue.Add(._ChildNo)
                End If

                ' GorohTashvighi goes to Col593 unless it holds its default.
                If ._GorohTashvighi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col593"
                    _ColValue += "@GorohTashvighi"
                    _Class._lstParameterName.Add("@GorohTashvighi")
                    _Class._lstParameterValue.Add(._GorohTashvighi)
                End If

                ' TabagheTashvighi goes to Col828 unless it holds its default.
                If ._TabagheTashvighi <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col828"
                    _ColValue += "@TabagheTashvighi"
                    _Class._lstParameterName.Add("@TabagheTashvighi")
                    _Class._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' StateBaz goes to Col176 unless it holds its default.
                If ._StateBaz <> Nothing Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col176"
                    _ColValue += "@StateBaz"
                    _Class._lstParameterName.Add("@StateBaz")
                    _Class._lstParameterValue.Add(._StateBaz)
                End If

                ' Status_Taahol is written when it is non-default or when its update flag is
                ' _Updated._Yes.
                If ._Status_Taahol <> Nothing Or ._Update_Status_Taahol = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col888"
                    _ColValue += "@Status_Taahol"
                    _Class._lstParameterName.Add("@Status_Taahol")
                    _Class._lstParameterValue.Add(._Status_Taahol)
                End If

                ' RegionShahrdari_TbPrs follows the same value-or-flag rule for Col889.
                If ._RegionShahrdari_TbPrs <> Nothing Or ._Update_RegionShahrdari_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col889"
                    _ColValue += "@RegionShahrdari_TbPrs"
                    _Class._lstParameterName.Add("@RegionShahrdari_TbPrs")
                    _Class._lstParameterValue.Add(._RegionShahrdari_TbPrs)
                End If

                ' InsuranceOmr_TbPrs follows the same value-or-flag rule for Col890.
                If ._InsuranceOmr_TbPrs <> Nothing Or ._Update_InsuranceOmr_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col890"
                    _ColValue += "@InsuranceOmr_TbPrs"
                    _Class._lstParameterName.Add("@InsuranceOmr_TbPrs")
                    _Class._lstParameterValue.Add(._InsuranceOmr_TbPrs)
                End If
                ' StatusWife_TbPrs follows the same value-or-flag rule for Col891.
                If ._StatusWife_TbPrs <> Nothing Or ._Update_StatusWife_TbPrs = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col891"
                    _ColValue += "@StatusWife_TbPrs"
                    _Class._lstParameterName.Add("@StatusWife_TbPrs")
                    _Class._lstParameterValue.Add(._StatusWife_TbPrs)
                End If
                ' With its flag set, Dt_Ejra is passed even when empty, so Col892 is named in the
                ' INSERT.
                If ._Dt_Ejra <> String.Empty Or ._Update_Dt_Ejra = _Updated._Yes Then
                    If Flg = True Then _ColName += "," : _ColValue += ","
                    Flg = True
                    _ColName += "Col892"
                    _ColValue += "@Dt_Ejra"
                    _Class._lstParameterName.Add("@Dt_Ejra")
                    _Class._lstParameterValue.Add(._Dt_Ejra)
                End If

                ' This block runs when the caller passes Send. The record's own ID_TbPrs then goes
                ' into Col170, so the inserted row carries the id already held in _info. A zero
                ' ID_TbPrs, or any other database type, leaves Col170 out, and the column gets
                ' whatever the table supplies.
                If _Var_TypeDatabase = _TypeDataBase.Send Then
                    If ._ID_TbPrs <> 0 Then
                        If Flg = True Then _ColName += "," : _ColValue += ","
                        Flg = True
                        _ColName += "Col170"
                        _ColValue += "@ID_TbPrs"
                        _Class._lstParameterName.Add("@ID_TbPrs")
                        _Class._lstParameterValue.Add(._ID_TbPrs)
                    End If
                End If
            End If

        End With

        ' Completes the statement. Example: with only Address and Code set in the Else branch,
        ' _StrSql becomes "Insert Into Tb22 ( Col164,Col135 ) Values ( @Address,@Code)". When no
        ' field qualified, Flg is still False and _StrSql holds only its opening text when it is
        ' passed on.
        If Flg = True Then _Class._StrSql += _ColName + " ) Values ( " + _ColValue + ")"
        ' Runs the statement through _Class with the caller's database type and path, and a third
        ' argument fixed at False. The Long from _InsertData is returned unchanged.
        Return _Class._InsertData(_Var_TypeDatabase, _StrPath, False)

    End Function


End Class
