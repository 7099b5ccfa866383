' Builds and runs a partial SQL UPDATE on table Tb22 for one row, writing only the columns whose
' values in the passed InfoTable are filled in or that a flag forces in. The method checks the
' info fields one after another in a fixed order. For each field that qualifies, it appends a
' column assignment to the command text of a new ClsDataBase object and pushes a matching
' parameter name and value onto that object's two parallel lists. The class-level
' _Current_DataBase setting chooses how each assignment is written. Network and local SQL Express
' databases get their fragments from _GetString_EncryptByPassPhrase, and every other kind gets
' plain "ColN=@Param" text. A WHERE clause on Col170 and the row id is added last, and the command
' runs only when at least one column was appended.
Partial Public Class ClsPrsAccess

#Region "   _Update"
    ''' <summary>
    ''' The result is whatever _ExecuteData returns, but only when at least one column was set. When
    ''' no field qualifies, nothing is executed and the function reaches End Function without a
    ''' Return, so Visual Basic returns False. A field counts as "not supplied" when it is an empty
    ''' string or equals its type's default value. A Nothing string compares equal to String.Empty
    ''' in Visual Basic, so it is skipped too. A skipped field leaves its stored column unchanged
    ''' unless a matching override flag forces the value in.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsPrs.InfoTable) As Boolean
        ' A new ClsDataBase is created on each call and holds this call's SQL text and both
        ' parameter lists, so nothing appended here is shared with any other update.
        Dim _Db As New ClsDataBase
        ' The trailing space is needed because the first assignment is appended directly after it,
        ' giving text such as "Update Tb22 Set Col136=@Name" with no other separator.
        _Db._StrSql = "Update Tb22 Set "

        ' Despite its name, this flag becomes True as soon as the first column has been appended.
        ' Each later block tests it to decide whether a comma must go before its own fragment. The
        ' final check uses it to avoid running an UPDATE with an empty SET list.
        Dim _IsEmpty As Boolean = False

        ' Both branches below test nearly the same fields with the same kinds of conditions and
        ' add the same parameter names in the same order; mainly the text of each assignment
        ' differs. A column added to or removed from one branch normally needs the same block in
        ' the other.
        With _info

            ' Network and local SQL Express databases take this branch. Here
            ' _GetString_EncryptByPassPhrase builds each fragment from three inputs: the column
            ' name, the parameter name without its @, and _TypeItem._Update_Value. Every other
            ' database kind falls through to the Else branch, which uses literal assignments.
            If _Current_DataBase = _TypeDataBase.Network Or _
              _Current_DataBase = _TypeDataBase.Local_SqlExperss Then


                ' Address is the first candidate column, so it never needs a leading comma and
                ' sets the flag without testing it first.
                If ._Adress <> String.Empty Then
                    _IsEmpty = True
                    ' In every block of this branch, the second argument equals the parameter name
                    ' added on the next line, minus its leading @ ("Address" here, "@Address"
                    ' below). Keep these two spellings matching when editing any block.
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col164", "Address", _TypeItem._Update_Value)
                    ' Each block appends the name and the value as a pair, so the two lists stay
                    ' the same length and line up by position; index 0 of each refers to the first
                    ' column written.
                    _Db._lstParameterName.Add("@Address")
                    _Db._lstParameterValue.Add(._Adress)
                End If
                ' Rank is compared with Nothing, which means its type's default value, so a
                ' default rank (zero for a numeric type) is never written. A rank cannot be reset
                ' to that default through this method.
                If ._Rank <> Nothing Then
                    ' The comma goes in only if something was appended earlier. With Address empty
                    ' and Rank set, the Rank fragment follows "Update Tb22 Set " directly. With
                    ' both set, a comma separates the Address and Rank fragments.
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col1046", "Rank", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Rank")
                    _Db._lstParameterValue.Add(._Rank)
                End If
                ' This column is written only when the field holds text; an empty value leaves the
                ' stored flag as it is.
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2292", "FlgCheck_Id_Mantaghe_TbPrs", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _Db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                End If
                ' GradeRotbe uses the same default-value test as Rank, so its default value is
                ' never sent.
                If ._GradeRotbe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col1047", "GradeRotbe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@GradeRotbe")
                    _Db._lstParameterValue.Add(._GradeRotbe)
                End If

                ' This field can be written even when it is blank. If _Update_DtMoafiatKosor is
                ' set, the block runs with an empty DtMoafiatKosor and binds that blank value, so
                ' the stored column is overwritten instead of kept. In this branch the flag itself
                ' is the condition; the Else branch compares it with _Updated._Yes.
                If ._DtMoafiatKosor <> String.Empty Or ._Update_DtMoafiatKosor Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2147", "DtMoafiatKosor", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtMoafiatKosor")
                    _Db._lstParameterValue.Add(._DtMoafiatKosor)
                End If

                ' From here on most text fields follow the plain rule: non-empty text is written,
                ' and empty text keeps the stored value, with no flag to blank the column.
                If ._Bimeh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col154", "Bimeh", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Bimeh")
                    _Db._lstParameterValue.Add(._Bimeh)
                End If

                ' ID_Mantaghe treats 0 as "not supplied", so an id of 0 is never stored through
                ' this method and the existing id stays in place.
                If ._ID_Mantaghe <> 0 Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col722", "ID_Mantaghe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(._ID_Mantaghe)
                End If

                ' CMeli is bound exactly as given; only Name and Family go through _FixFarsi
                ' before binding.
                If ._CMeli <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col139", "CMeli", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@CMeli")
                    _Db._lstParameterValue.Add(._CMeli)
                End If

                ' Code is checked only for emptiness, so any non-empty text, including text made
                ' only of spaces, is written.
                If ._Code <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col135", "Code", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(._Code)
                End If

                If ._Cshobe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col163", "Cshobe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Cshobe")
                    _Db._lstParameterValue.Add(._Cshobe)
                End If

                ' Each date field from here on is stored exactly as the string held in the info
                ' object; this method does no parsing or date conversion.
                If ._DtBargharari <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col158", "DtBargharari", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtBargharari")
                    _Db._lstParameterValue.Add(._DtBargharari)
                End If

                ' The field name uses a lower-case "dt" prefix, and the parameter keeps that
                ' spelling: "dtBazneshastegi" in the helper call and "@dtBazneshastegi" in the
                ' list.
                If ._dtBazneshastegi <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col156", "dtBazneshastegi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@dtBazneshastegi")
                    _Db._lstParameterValue.Add(._dtBazneshastegi)
                End If

                If ._DtBorn <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col142", "DtBorn", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtBorn")
                    _Db._lstParameterValue.Add(._DtBorn)
                End If

                If ._dtEstekhdam <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col149", "dtEstekhdam", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@dtEstekhdam")
                    _Db._lstParameterValue.Add(._dtEstekhdam)
                End If

                If ._DtFot <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col157", "DtFot", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtFot")
                    _Db._lstParameterValue.Add(._DtFot)
                End If

                If ._DtMadrak <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col145", "DtMadrak", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtMadrak")
                    _Db._lstParameterValue.Add(._DtMadrak)
                End If

                ' Like the other text fields, an empty TypeSandoughBazneshastegi leaves Col148 as
                ' stored, because there is no override flag for this column.
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col148", "TypeSandoughBazneshastegi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Db._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If

                ' Family is tested on its raw value, but the value actually bound is the result of
                ' _FixFarsi.
                If ._Family <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col137", "Family", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Family")
                    ' Only Family and Name pass through _FixFarsi before binding; every other
                    ' value goes onto the list unchanged.
                    _Db._lstParameterValue.Add(_FixFarsi(._Family))
                End If

                If ._Isar <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col147", "Isar", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Isar")
                    _Db._lstParameterValue.Add(._Isar)
                End If

                If ._Jensiat <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col144", "Jensiat", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Jensiat")
                    _Db._lstParameterValue.Add(._Jensiat)
                End If

                ' kPosti, like the other text fields, is sent as text with no format check here.
                If ._kPosti <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col167", "kPosti", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@kPosti")
                    _Db._lstParameterValue.Add(._kPosti)
                End If

                ' madrak is compared with Nothing rather than String.Empty, so its type's default
                ' value counts as absent.
                If ._madrak <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col210", "madrak", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@madrak")
                    _Db._lstParameterValue.Add(._madrak)
                End If

                If ._mBargharariHoghogh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col159", "mBargharariHoghogh", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@mBargharariHoghogh")
                    _Db._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                ' Mob and Tel are separate columns (Col166 and Col165) with separate tests, so
                ' either can be updated without the other.
                If ._Mob <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col166", "Mob", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Mob")
                    _Db._lstParameterValue.Add(._Mob)
                End If

                If ._MsBargharari <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col155", "MsBargharari", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@MsBargharari")
                    _Db._lstParameterValue.Add(._MsBargharari)
                End If

                If ._MSodor <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col143", "MSodor", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@MSodor")
                    _Db._lstParameterValue.Add(._MSodor)
                End If

                ' Name uses the same emptiness check as Family and is also converted by _FixFarsi
                ' before it is stored.
                If ._Name <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col136", "Name", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Name")
                    _Db._lstParameterValue.Add(_FixFarsi(._Name))
                End If

                ' Nbank, Nshobe, Cshobe and ShHesab are each written only when non-empty, so one
                ' of them can change while the others keep their stored values.
                If ._Nbank <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col160", "Nbank", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Nbank")
                    _Db._lstParameterValue.Add(._Nbank)
                End If

                If ._NFather <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col138", "NFather", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@NFather")
                    _Db._lstParameterValue.Add(._NFather)
                End If

                If ._Nshobe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col162", "Nshobe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Nshobe")
                    _Db._lstParameterValue.Add(._Nshobe)
                End If

                If ._Post <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col151", "Post", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Post")
                    _Db._lstParameterValue.Add(._Post)
                End If

                ' ID_TbPost, like ID_Mantaghe, treats 0 as absent, so a stored post id cannot be
                ' reset to 0 here.
                If ._ID_TbPost <> 0 Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2128", "ID_TbPost", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_TbPost")
                    _Db._lstParameterValue.Add(._ID_TbPost)
                End If

                If ._Raste <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col150", "Raste", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Raste")
                    _Db._lstParameterValue.Add(._Raste)
                End If

                If ._ReshteMadrak <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col146", "ReshteMadrak", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ReshteMadrak")
                    _Db._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' The info field is called Rotbe, but the column is Col152 and both the helper
                ' argument and the parameter use the name RotbeShoghli; look for that name when
                ' matching fragment and parameter.
                If ._Rotbe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col152", "RotbeShoghli", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@RotbeShoghli")
                    _Db._lstParameterValue.Add(._Rotbe)
                End If

                ' PerfectTalent writes to Col2134 only when it holds text.
                If ._PerfectTalent <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col2134", "PerfectTalent", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@PerfectTalent")
                    _Db._lstParameterValue.Add(._PerfectTalent)
                End If

                If ._Sabghe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col169", "Sabghe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Sabghe")
                    _Db._lstParameterValue.Add(._Sabghe)
                End If

                ' The info field is SerialSh, but the name passed to the helper and the parameter
                ' is "serialSh" with a lower-case s; the Else branch uses the same spelling.
                If ._SerialSh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col141", "serialSh", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@serialSh")
                    _Db._lstParameterValue.Add(._SerialSh)
                End If

                If ._ShHesab <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col161", "ShHesab", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ShHesab")
                    _Db._lstParameterValue.Add(._ShHesab)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col168", "ShMostakhdem", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ShMostakhdem")
                    _Db._lstParameterValue.Add(._ShMostakhdem)
                End If

                ' ShSh goes to Col140 under the parameter @ShSh, with the usual emptiness test.
                If ._ShSh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col140", "ShSh", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ShSh")
                    _Db._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe is compared with Nothing, like Rank and madrak, so its default value is
                ' treated as absent and never written.
                If ._Tabaghe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col153", "Tabaghe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Tabaghe")
                    _Db._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Tel <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col165", "Tel", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Tel")
                    _Db._lstParameterValue.Add(._Tel)
                End If

                ' The info field is tedad but the parameter is Tedad; likewise MBorn goes out as
                ' Mborn further down, and SnForm and DtForm as Sn_Form and Dt_Form.
                If ._tedad <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col171", "Tedad", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Tedad")
                    _Db._lstParameterValue.Add(._tedad)
                End If

                ' Month and Day are separate columns (Col172 and Col173), each written only when
                ' its own text is non-empty.
                If ._Month <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col172", "Month", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Month")
                    _Db._lstParameterValue.Add(._Month)
                End If

                If ._Day <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col173", "Day", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Day")
                    _Db._lstParameterValue.Add(._Day)
                End If

                If ._MBorn <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col177", "Mborn", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Mborn")
                    _Db._lstParameterValue.Add(._MBorn)
                End If

                ' SeriHarf and SeriNumber are independent columns, so filling one alone updates
                ' only that column.
                If ._SeriHarf <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col174", "SeriHarf", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SeriHarf")
                    _Db._lstParameterValue.Add(._SeriHarf)
                End If

                If ._SeriNumber <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col175", "SeriNumber", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SeriNumber")
                    _Db._lstParameterValue.Add(._SeriNumber)
                End If

                If ._TypeEstekhdam <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col178", "TypeEstekhdam", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@TypeEstekhdam")
                    _Db._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' SalTagrobe, MahTagrobe and RozTagrobe are each tested against their default
                ' value on their own. Supplying only MahTagrobe updates Col243 alone, and a
                ' default value in any of the three is skipped rather than written.
                If ._SalTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col241", "SalTagrobe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SalTagrobe")
                    _Db._lstParameterValue.Add(._SalTagrobe)
                End If

                If ._MahTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col243", "MahTagrobe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@MahTagrobe")
                    _Db._lstParameterValue.Add(._MahTagrobe)
                End If

                If ._RozTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col244", "RozTagrobe", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@RozTagrobe")
                    _Db._lstParameterValue.Add(._RozTagrobe)
                End If

                ' SnDaftarKol is forced in when _selection equals
                ' ClsPrs._Selection._Update_SnDaftarKol, so a caller using that selection can
                ' store an empty value. With any other selection, an empty SnDaftarKol leaves
                ' Col454 untouched. Visual Basic's Or evaluates both sides, but neither side here
                ' does anything beyond comparing.
                If ._SnDaftarKol <> String.Empty Or _
                    ._selection = ClsPrs._Selection._Update_SnDaftarKol Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col454", "SnDaftarKol", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@SnDaftarKol")
                    _Db._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' SnForm and DtForm have no override flag, so unlike SnDaftarKol they cannot be
                ' blanked with an empty value.
                If ._SnForm <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col455", "Sn_Form", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Sn_Form")
                    _Db._lstParameterValue.Add(._SnForm)
                End If

                If ._DtForm <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col456", "Dt_Form", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Dt_Form")
                    _Db._lstParameterValue.Add(._DtForm)
                End If

                ' GorohErfaghi, GorohTashvighi, TabagheTashvighi and StateBaz all use the Nothing
                ' comparison, so each one's default value never reaches the database.
                If ._GorohErfaghi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col594", "GorohErfaghi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@GorohErfaghi")
                    _Db._lstParameterValue.Add(._GorohErfaghi)
                End If

                ' ChildNo would normally skip zero, but when _Update_ChildNo equals _Updated._Yes
                ' a count of 0 is still written. For example, ChildNo = 0 with the flag set
                ' appends the Col966 fragment and binds 0, while the same 0 without the flag adds
                ' nothing.
                If ._ChildNo <> 0 Or _
                    ._Update_ChildNo = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col966", "ChildNo", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ChildNo")
                    _Db._lstParameterValue.Add(._ChildNo)
                End If

                If ._GorohTashvighi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col593", "GorohTashvighi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@GorohTashvighi")
                    _Db._lstParameterValue.Add(._GorohTashvighi)
                End If

                If ._TabagheTashvighi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col828", "TabagheTashvighi", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@TabagheTashvighi")
                    _Db._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' StateBaz is written to Col176 only when it differs from its type's default.
                If ._StateBaz <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col176", "StateBaz", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@StateBaz")
                    _Db._lstParameterValue.Add(._StateBaz)
                End If

                ' Status_Taahol and the next three *_TbPrs fields share one pattern: a default
                ' value is skipped unless the field's own _Update_ flag equals _Updated._Yes, in
                ' which case the default is written to reset the column.
                If ._Status_Taahol <> Nothing Or _
                    ._Update_Status_Taahol = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col888", "Status_Taahol", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Status_Taahol")
                    _Db._lstParameterValue.Add(._Status_Taahol)
                End If

                ' RegionShahrdari_TbPrs uses its own _Update_RegionShahrdari_TbPrs flag,
                ' independent of the other flags, so each reset is requested separately.
                If ._RegionShahrdari_TbPrs <> Nothing Or _
                    ._Update_RegionShahrdari_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col889", "RegionShahrdari_TbPrs", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@RegionShahrdari_TbPrs")
                    _Db._lstParameterValue.Add(._RegionShahrdari_TbPrs)
                End If

                ' InsuranceOmr_TbPrs follows the same rule, with its override flag checked against
                ' _Updated._Yes.
                If ._InsuranceOmr_TbPrs <> Nothing Or _
                    ._Update_InsuranceOmr_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col890", "InsuranceOmr_TbPrs", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@InsuranceOmr_TbPrs")
                    _Db._lstParameterValue.Add(._InsuranceOmr_TbPrs)
                End If

                ' StatusWife_TbPrs follows the same rule; setting its flag without a value writes
                ' the default to Col891.
                If ._StatusWife_TbPrs <> Nothing Or _
                    ._Update_StatusWife_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col891", "StatusWife_TbPrs", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@StatusWife_TbPrs")
                    _Db._lstParameterValue.Add(._StatusWife_TbPrs)
                End If

                ' Dt_Ejra is the last candidate column in this branch. With _Update_Dt_Ejra =
                ' _Updated._Yes an empty date is written; otherwise only non-empty text is.
                If ._Dt_Ejra <> String.Empty Or _
                    ._Update_Dt_Ejra = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= _GetString_EncryptByPassPhrase("Col892", "Dt_Ejra", _TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Dt_Ejra")
                    _Db._lstParameterValue.Add(._Dt_Ejra)
                End If

            Else

                ' In this branch the Address value is handled in one of two ways, depending on its
                ' length.
                If ._Adress <> String.Empty Then
                    _IsEmpty = True
                    ' Up to 100 characters, Address is bound as @Address, just like every other
                    ' field.
                    If ._Adress.Length <= 100 Then

                        _Db._StrSql &= "Col164=@Address"
                        _Db._lstParameterName.Add("@Address")
                        _Db._lstParameterValue.Add(._Adress)

                    Else
                        ' A longer address is written into the SQL as a quoted literal instead of
                        ' a parameter. Each single quote is doubled so it stays inside the string,
                        ' and nothing is pushed onto either list, so the lists stay aligned. For
                        ' example, a 120-character value containing it's becomes
                        ' Col164='...it''s...', and the lists start with whichever field comes
                        ' next.
                        _Db._StrSql &= "Col164='" & Replace(._Adress, "'", "''") & "'"
                    End If
                End If
                ' From here the Else branch repeats the first branch's tests in the same order but
                ' writes each assignment as literal "ColN=@Name" text. The column numbers and
                ' parameter names match those passed to _GetString_EncryptByPassPhrase above.
                If ._Rank <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col1046=@Rank"
                    _Db._lstParameterName.Add("@Rank")
                    _Db._lstParameterValue.Add(._Rank)
                End If
                ' As in the first branch, this flag column is written only when it holds text.
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col2292=@FlgCheck_Id_Mantaghe_TbPrs"
                    _Db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _Db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                End If
                ' GradeRotbe is skipped when it equals its type's default, as in the first branch.
                If ._GradeRotbe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col1047=@GradeRotbe"
                    _Db._lstParameterName.Add("@GradeRotbe")
                    _Db._lstParameterValue.Add(._GradeRotbe)
                End If

                ' Here the override flag is compared with _Updated._Yes. When it matches, an empty
                ' DtMoafiatKosor is still written, replacing the stored date.
                If ._DtMoafiatKosor <> String.Empty Or _
                    ._Update_DtMoafiatKosor = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col2147=@DtMoafiatKosor"
                    _Db._lstParameterName.Add("@DtMoafiatKosor")
                    _Db._lstParameterValue.Add(._DtMoafiatKosor)
                End If

                ' The plain rule applies again: an empty Bimeh keeps the stored value.
                If ._Bimeh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col154=@Bimeh"
                    _Db._lstParameterName.Add("@Bimeh")
                    _Db._lstParameterValue.Add(._Bimeh)
                End If

                ' As in the first branch, 0 means "not supplied" for ID_Mantaghe.
                If ._ID_Mantaghe <> 0 Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col722=@ID_Mantaghe"
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(._ID_Mantaghe)
                End If

                If ._CMeli <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col139=@CMeli"
                    _Db._lstParameterName.Add("@CMeli")
                    _Db._lstParameterValue.Add(._CMeli)
                End If

                If ._Code <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col135=@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(._Code)
                End If

                If ._Cshobe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col163=@Cshobe"
                    _Db._lstParameterName.Add("@Cshobe")
                    _Db._lstParameterValue.Add(._Cshobe)
                End If

                ' The date strings in this branch are bound unchanged, just as in the other
                ' branch, so both database kinds receive the same text.
                If ._DtBargharari <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col158=@DtBargharari"
                    _Db._lstParameterName.Add("@DtBargharari")
                    _Db._lstParameterValue.Add(._DtBargharari)
                End If

                If ._dtBazneshastegi <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col156=@dtBazneshastegi"
                    _Db._lstParameterName.Add("@dtBazneshastegi")
                    _Db._lstParameterValue.Add(._dtBazneshastegi)
                End If

                If ._DtBorn <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col142=@DtBorn"
                    _Db._lstParameterName.Add("@DtBorn")
                    _Db._lstParameterValue.Add(._DtBorn)
                End If

                If ._dtEstekhdam <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col149=@dtEstekhdam"
                    _Db._lstParameterName.Add("@dtEstekhdam")
                    _Db._lstParameterValue.Add(._dtEstekhdam)
                End If

                If ._DtFot <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col157=@DtFot"
                    _Db._lstParameterName.Add("@DtFot")
                    _Db._lstParameterValue.Add(._DtFot)
                End If

                If ._DtMadrak <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col145=@DtMadrak"
                    _Db._lstParameterName.Add("@DtMadrak")
                    _Db._lstParameterValue.Add(._DtMadrak)
                End If

                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col148=@TypeSandoughBazneshastegi"
                    _Db._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _Db._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If

                ' _FixFarsi is applied to Family here too, so both branches store the same
                ' converted text.
                If ._Family <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col137=@Family"
                    _Db._lstParameterName.Add("@Family")
                    _Db._lstParameterValue.Add(_FixFarsi(._Family))
                End If

                If ._Isar <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col147=@Isar"
                    _Db._lstParameterName.Add("@Isar")
                    _Db._lstParameterValue.Add(._Isar)
                End If

                If ._Jensiat <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col144=@Jensiat"
                    _Db._lstParameterName.Add("@Jensiat")
                    _Db._lstParameterValue.Add(._Jensiat)
                End If

                If ._kPosti <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col167=@kPosti"
                    _Db._lstParameterName.Add("@kPosti")
                    _Db._lstParameterValue.Add(._kPosti)
                End If

                ' madrak is again tested against its type's default value, not against an empty
                ' string.
                If ._madrak <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col210=@madrak"
                    _Db._lstParameterName.Add("@madrak")
                    _Db._lstParameterValue.Add(._madrak)
                End If

                If ._mBargharariHoghogh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col159=@mBargharariHoghogh"
                    _Db._lstParameterName.Add("@mBargharariHoghogh")
                    _Db._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                If ._Mob <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col166=@Mob"
                    _Db._lstParameterName.Add("@Mob")
                    _Db._lstParameterValue.Add(._Mob)
                End If

                If ._MsBargharari <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col155=@MsBargharari"
                    _Db._lstParameterName.Add("@MsBargharari")
                    _Db._lstParameterValue.Add(._MsBargharari)
                End If

                If ._MSodor <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col143=@MSodor"
                    _Db._lstParameterName.Add("@MSodor")
                    _Db._lstParameterValue.Add(._MSodor)
                End If

                ' For example, with only Name and Tel filled in on a non-network database, the
                ' final text is "Update Tb22 Set Col136=@Name,Col165=@Tel Where Col170=@ID_TbPrs".
                ' The lists then hold @Name, @Tel and @ID_TbPrs with the converted name, the phone
                ' text and the row id.
                If ._Name <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col136=@Name"
                    _Db._lstParameterName.Add("@Name")
                    ' The converted name is bound, while the test above used the raw value.
                    _Db._lstParameterValue.Add(_FixFarsi(._Name))
                End If

                If ._Nbank <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col160=@Nbank"
                    _Db._lstParameterName.Add("@Nbank")
                    _Db._lstParameterValue.Add(._Nbank)
                End If

                If ._NFather <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col138=@NFather"
                    _Db._lstParameterName.Add("@NFather")
                    _Db._lstParameterValue.Add(._NFather)
                End If

                If ._Nshobe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col162=@Nshobe"
                    _Db._lstParameterName.Add("@Nshobe")
                    _Db._lstParameterValue.Add(._Nshobe)
                End If

                If ._Post <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col151=@Post"
                    _Db._lstParameterName.Add("@Post")
                    _Db._lstParameterValue.Add(._Post)
                End If

                ' A zero ID_TbPost is treated as absent here too.
                If ._ID_TbPost <> 0 Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col2128=@ID_TbPost"
                    _Db._lstParameterName.Add("@ID_TbPost")
                    _Db._lstParameterValue.Add(._ID_TbPost)
                End If

                If ._Raste <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col150=@Raste"
                    _Db._lstParameterName.Add("@Raste")
                    _Db._lstParameterValue.Add(._Raste)
                End If

                If ._ReshteMadrak <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col146=@ReshteMadrak"
                    _Db._lstParameterName.Add("@ReshteMadrak")
                    _Db._lstParameterValue.Add(._ReshteMadrak)
                End If

                If ._Rotbe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    ' Col152 is again bound under @RotbeShoghli while the value comes from the
                    ' Rotbe field.
                    _Db._StrSql &= "Col152=@RotbeShoghli"
                    _Db._lstParameterName.Add("@RotbeShoghli")
                    _Db._lstParameterValue.Add(._Rotbe)
                End If

                If ._PerfectTalent <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col2134=@PerfectTalent"
                    _Db._lstParameterName.Add("@PerfectTalent")
                    _Db._lstParameterValue.Add(._PerfectTalent)
                End If

                If ._Sabghe <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col169=@Sabghe"
                    _Db._lstParameterName.Add("@Sabghe")
                    _Db._lstParameterValue.Add(._Sabghe)
                End If

                If ._SerialSh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    ' The parameter keeps the lower-case serialSh spelling used in the other
                    ' branch.
                    _Db._StrSql &= "Col141=@serialSh"
                    _Db._lstParameterName.Add("@serialSh")
                    _Db._lstParameterValue.Add(._SerialSh)
                End If

                If ._ShHesab <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col161=@ShHesab"
                    _Db._lstParameterName.Add("@ShHesab")
                    _Db._lstParameterValue.Add(._ShHesab)
                End If

                If ._ShMostakhdem <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col168=@ShMostakhdem"
                    _Db._lstParameterName.Add("@ShMostakhdem")
                    _Db._lstParameterValue.Add(._ShMostakhdem)
                End If

                If ._ShSh <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col140=@ShSh"
                    _Db._lstParameterName.Add("@ShSh")
                    _Db._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe's default value is skipped, as in the first branch.
                If ._Tabaghe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col153=@Tabaghe"
                    _Db._lstParameterName.Add("@Tabaghe")
                    _Db._lstParameterValue.Add(._Tabaghe)
                End If

                If ._Tel <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col165=@Tel"
                    _Db._lstParameterName.Add("@Tel")
                    _Db._lstParameterValue.Add(._Tel)
                End If

                If ._tedad <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    ' The parameter is Tedad, taken from the tedad field.
                    _Db._StrSql &= "Col171=@Tedad"
                    _Db._lstParameterName.Add("@Tedad")
                    _Db._lstParameterValue.Add(._tedad)
                End If

                If ._Month <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col172=@Month"
                    _Db._lstParameterName.Add("@Month")
                    _Db._lstParameterValue.Add(._Month)
                End If

                If ._Day <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col173=@Day"
                    _Db._lstParameterName.Add("@Day")
                    _Db._lstParameterValue.Add(._Day)
                End If

                If ._MBorn <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col177=@Mborn"
                    _Db._lstParameterName.Add("@Mborn")
                    _Db._lstParameterValue.Add(._MBorn)
                End If

                If ._SeriHarf <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col174=@SeriHarf"
                    _Db._lstParameterName.Add("@SeriHarf")
                    _Db._lstParameterValue.Add(._SeriHarf)
                End If

                If ._SeriNumber <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col175=@SeriNumber"
                    _Db._lstParameterName.Add("@SeriNumber")
                    _Db._lstParameterValue.Add(._SeriNumber)
                End If

                If ._TypeEstekhdam <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col178=@TypeEstekhdam"
                    _Db._lstParameterName.Add("@TypeEstekhdam")
                    _Db._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' Each of SalTagrobe, MahTagrobe and RozTagrobe is written independently whenever
                ' it differs from its default.
                If ._SalTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col241=@SalTagrobe"
                    _Db._lstParameterName.Add("@SalTagrobe")
                    _Db._lstParameterValue.Add(._SalTagrobe)
                End If

                If ._MahTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col243=@MahTagrobe"
                    _Db._lstParameterName.Add("@MahTagrobe")
                    _Db._lstParameterValue.Add(._MahTagrobe)
                End If

                If ._RozTagrobe <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col244=@RozTagrobe"
                    _Db._lstParameterName.Add("@RozTagrobe")
                    _Db._lstParameterValue.Add(._RozTagrobe)
                End If

                ' As above, the _Update_SnDaftarKol selection forces Col454 to be written even
                ' when SnDaftarKol is empty.
                If ._SnDaftarKol <> String.Empty Or _
                 ._selection = ClsPrs._Selection._Update_SnDaftarKol Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col454=@SnDaftarKol"
                    _Db._lstParameterName.Add("@SnDaftarKol")
                    _Db._lstParameterValue.Add(._SnDaftarKol)
                End If

                If ._SnForm <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col455=@Sn_Form"
                    _Db._lstParameterName.Add("@Sn_Form")
                    _Db._lstParameterValue.Add(._SnForm)
                End If

                If ._DtForm <> String.Empty Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col456=@Dt_Form"
                    _Db._lstParameterName.Add("@Dt_Form")
                    _Db._lstParameterValue.Add(._DtForm)
                End If

                ' The four group and state fields below use the Nothing comparison, so their
                ' defaults are never written from this branch either.
                If ._GorohErfaghi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col594=@GorohErfaghi"
                    _Db._lstParameterName.Add("@GorohErfaghi")
                    _Db._lstParameterValue.Add(._GorohErfaghi)
                End If


                ' The ChildNo override works the same way here: with the flag at _Updated._Yes, a
                ' 0 is written to Col966, and without it a 0 is skipped.
                If ._ChildNo <> 0 Or _
                 ._Update_ChildNo = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col966=@ChildNo"
                    _Db._lstParameterName.Add("@ChildNo")
                    _Db._lstParameterValue.Add(._ChildNo)
                End If

                If ._GorohTashvighi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col593=@GorohTashvighi"
                    _Db._lstParameterName.Add("@GorohTashvighi")
                    _Db._lstParameterValue.Add(._GorohTashvighi)
                End If

                If ._TabagheTashvighi <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col828=@TabagheTashvighi"
                    _Db._lstParameterName.Add("@TabagheTashvighi")
                    _Db._lstParameterValue.Add(._TabagheTashvighi)
                End If

                If ._StateBaz <> Nothing Then
                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col176=@StateBaz"
                    _Db._lstParameterName.Add("@StateBaz")
                    _Db._lstParameterValue.Add(._StateBaz)
                End If

                ' Each of these four fields is written when non-default or when its own flag
                ' equals _Updated._Yes; the flags do not affect one another.
                If ._Status_Taahol <> Nothing Or _
                    ._Update_Status_Taahol = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col888=@Status_Taahol"
                    _Db._lstParameterName.Add("@Status_Taahol")
                    _Db._lstParameterValue.Add(._Status_Taahol)
                End If

                If ._RegionShahrdari_TbPrs <> Nothing Or _
                    ._Update_RegionShahrdari_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col889=@RegionShahrdari_TbPrs"
                    _Db._lstParameterName.Add("@RegionShahrdari_TbPrs")
                    _Db._lstParameterValue.Add(._RegionShahrdari_TbPrs)
                End If

                If ._InsuranceOmr_TbPrs <> Nothing Or _
                    ._Update_InsuranceOmr_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col890=@InsuranceOmr_TbPrs"
                    _Db._lstParameterName.Add("@InsuranceOmr_TbPrs")
                    _Db._lstParameterValue.Add(._InsuranceOmr_TbPrs)
                End If

                If ._StatusWife_TbPrs <> Nothing Or _
                    ._Update_StatusWife_TbPrs = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col891=@StatusWife_TbPrs"
                    _Db._lstParameterName.Add("@StatusWife_TbPrs")
                    _Db._lstParameterValue.Add(._StatusWife_TbPrs)
                End If

                ' Dt_Ejra is the last candidate column; its flag lets an empty date replace the
                ' stored one.
                If ._Dt_Ejra <> String.Empty Or _
                    ._Update_Dt_Ejra = _Updated._Yes Then

                    If _IsEmpty = True Then _Db._StrSql &= ","
                    _IsEmpty = True
                    _Db._StrSql &= "Col892=@Dt_Ejra"
                    _Db._lstParameterName.Add("@Dt_Ejra")
                    _Db._lstParameterValue.Add(._Dt_Ejra)
                End If

            End If

            ' Both branches reach this check. If no column was appended, the UPDATE is not built
            ' further or run, because its SET list would be empty. Control then leaves the With
            ' block and the function ends without a Return, giving False.
            If _IsEmpty = True Then
                ' The WHERE clause goes after all SET fragments, and the id parameter is added
                ' last, so it is always the final pair in the lists. The id is bound whatever its
                ' value, and only rows whose Col170 equals it are changed.
                _Db._StrSql &= " Where Col170=@ID_TbPrs"
                _Db._lstParameterName.Add("@ID_TbPrs")
                _Db._lstParameterValue.Add(._ID_TbPrs)
                ' The arguments passed to _ExecuteData are fixed and do not depend on
                ' _Current_DataBase; its Boolean result becomes this function's result.
                Return _Db._ExecuteData(_TypeDataBase.None, "", False)
            End If
        End With


    End Function
#End Region


End Class
