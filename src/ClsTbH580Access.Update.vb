Partial Public Class ClsTbH580Access


    ''' <summary>
    ''' Builds and runs one UPDATE on Tb69 for the row whose Col744 equals _info._ID_TbH580. Only
    ''' columns whose value passes its "is set" test are assigned. Returns the result of
    ''' _ExecuteData, or False when no column qualifies, because the function then ends without a
    ''' Return and a Boolean function yields its default.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbH580Data.InfoTable) As Boolean

        ' A new ClsDataBase is created on every call, so statements from separate calls never
        ' share text or parameter lists. The next step replaces _StrSql with the statement head,
        ' while the two lists are only ever appended to.
        Dim _objData As New ClsDataBase
        ' The statement is built by appending, one assignment per qualifying field. The WHERE
        ' clause is added only at the end, and only once at least one assignment exists.
        _objData._StrSql = "Update Tb69 Set "

        ' _Has_Field records whether an assignment is already in the text. Each later block writes
        ' a comma only when it is True, so the list never starts or ends with a comma, whichever
        ' fields are skipped. Example: with only Bimeh and Tel set, the clause is
        ' "Col767=...,Col777=..." with a single comma.
        Dim _Has_Field As Boolean = False
        ' Inside this block every ._Member reads from _info. The method only reads the record and
        ' never assigns to its members, so two calls with the same record and the same
        ' _Current_DataBase build the same statement.
        With _info


            ' Network and Local_SqlExperss build every assignment through
            ' _GetString_EncryptByPassPhrase. Any other database type writes plain "Col=@Param"
            ' pairs in the Else branch. Both branches must list the same fields, with the same
            ' conditions and parameter names, or one database type silently stops saving a field.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' VB's <> on strings treats Nothing as equal to an empty string, so a text field
                ' left as Nothing is skipped exactly like one set to "". A value made of a single
                ' space is not empty, so it passes the test and is written.
                If ._Adress <> String.Empty Then

                    ' This block sets _Has_Field without writing a comma because it is always the
                    ' first candidate. A block inserted above it must take over the comma check.
                    _Has_Field = True
                    ' The column name comes first and the parameter name without its @ second. It
                    ' must match the name added to _lstParameterName below.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col776", "Address", _TypeItem._Update_Value)
                    ' _lstParameterName and _lstParameterValue are parallel lists. Every name must
                    ' be added together with its value and in the same order, otherwise values
                    ' bind to the wrong parameters.
                    _objData._lstParameterName.Add("@Address")
                    ' The address is added as the raw string from the record, with no trimming or
                    ' conversion in this method, so surrounding whitespace reaches the parameter
                    ' as given.
                    _objData._lstParameterValue.Add(._Adress)
                End If
                ' Calculated_Parameter_TbH580 is tested only for being empty and has no _Update_
                ' flag, so this method can set Col936 to a non-empty value but cannot clear it.
                If ._Calculated_Parameter_TbH580 <> String.Empty Then
                    '@Calculated_Parameter_TbH580
                    If _Has_Field Then
                        ' The comma is written before the new assignment rather than after it.
                        ' This means no trailing comma is left however many later fields are
                        ' skipped. Example: with Address and this field set, the text reads
                        ' "<address part>,<this part>".
                        _objData._StrSql &= ","
                    End If
                    ' Setting the flag again when it is already True changes nothing. What matters
                    ' is that it is True before the next block checks whether to write a comma.
                    _Has_Field = True
                    ' Every helper call in this branch passes _TypeItem._Update_Value as its third
                    ' argument, so only the column and parameter names change from block to block.
                    ' The name passed here must equal the list entry below minus its leading @.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col936", "Calculated_Parameter_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                ' This test is independent of the Calculated_Parameter_TbH580 test, so one call
                ' may write Col936, Col937, both or neither.
                If ._Current_Parameter_TbH580 <> String.Empty Then
                    '@Current_Parameter_TbH580
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col937", "Current_Parameter_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Current_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                ' Bimeh has no _Update_ flag, so an empty or Nothing value always leaves Col767 as
                ' it is. This method cannot blank that column.
                If ._Bimeh <> String.Empty Then

                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col767", "Bimeh", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Bimeh")
                    _objData._lstParameterValue.Add(._Bimeh)
                End If
                ' CStr sends this value as text. The same holds for every other field wrapped in
                ' CStr below.
                If ._ID_Mantaghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Here the field is compared with Nothing, which means the default of its
                    ' type: 0 for a number, empty for a string. An ID_Mantaghe equal to that
                    ' default is therefore skipped, and no _Update_ flag exists to force it into
                    ' Col795.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col795", "ID_Mantaghe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_Mantaghe")
                    _objData._lstParameterValue.Add(CStr(._ID_Mantaghe))
                End If
                '@ID_Mantaghe_Sodor
                If ._ID_Mantaghe_Sodor <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Same rule as ID_Mantaghe: the default value is skipped and anything else is
                    ' bound as text through CStr. The order of assignments in the SET list does
                    ' not affect SQL, so Col2157 can sit among the Col7xx columns. Only the
                    ' pairing of text and list entries must be kept.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2157", "ID_Mantaghe_Sodor", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _objData._lstParameterValue.Add(CStr(._ID_Mantaghe_Sodor))
                End If
                ' For these fields Nothing means the type's default (0 for numbers) and marks
                ' "leave unchanged", so a real 0 would otherwise never be written. Setting
                ' _Update_ChildNo to _Yes forces the write, which is how the count is set back to
                ' 0. Not applies to the whole comparison, not just to ._ChildNo.
                If (Not ._ChildNo = Nothing) Or (._Update_ChildNo = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' ChildNo goes to Col967. When the flag forces the write, the value added
                    ' below is whatever ChildNo currently holds, which by the test is its default.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col967", "ChildNo", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ChildNo")
                    ' Unlike the fields wrapped in CStr, ChildNo is added without conversion, so
                    ' the value list receives it in the field's own type.
                    _objData._lstParameterValue.Add(._ChildNo)
                End If

                ' ID_TbH580_Transfer has no _Update_ flag, so a value equal to its type's default
                ' can never reach Col854 through this method.
                If ._ID_TbH580_Transfer <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col854", "ID_TbH580_Transfer", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_TbH580_Transfer")
                    ' The transfer ID is added unconverted, as ChildNo is, rather than as text.
                    _objData._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If
                ' CMeli maps to Col751. It is a text test only, so neither its length nor its
                ' content is checked here before binding.
                If ._CMeli <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col751", "CMeli", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CMeli")
                    _objData._lstParameterValue.Add(._CMeli)
                End If
                ' Cshobe maps to Col775. An empty value leaves the column unchanged, and there is
                ' no flag to clear it.
                If ._Cshobe <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col775", "Cshobe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Cshobe")
                    _objData._lstParameterValue.Add(._Cshobe)
                End If
                ' DtBargharari is compared with String.Empty, so it is handled as text. This
                ' method does not parse or check its format, and the string is bound as given to
                ' Col770.
                If ._DtBargharari <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col770", "DtBargharari", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@DtBargharari")
                    _objData._lstParameterValue.Add(._DtBargharari)
                End If
                ' dtEjra is another text date that goes to Col769 unparsed. Its lower-case
                ' spelling is kept in the parameter name, and the helper argument and list entry
                ' must keep the same spelling.
                If ._dtEjra <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col769", "dtEjra", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@dtEjra")
                    _objData._lstParameterValue.Add(._dtEjra)
                End If
                ' DtBorn is text bound to Col754 as given; an empty value skips the column.
                If ._DtBorn <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col754", "DtBorn", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@DtBorn")
                    _objData._lstParameterValue.Add(._DtBorn)
                End If
                ' dtEstekhdam goes to Col762 as an unparsed string, under the same skip-when-empty
                ' rule as the other text dates.
                If ._dtEstekhdam <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col762", "dtEstekhdam", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@dtEstekhdam")
                    _objData._lstParameterValue.Add(._dtEstekhdam)
                End If
                ' DtMadrak is text bound to Col758 unchanged; no flag exists to write an empty
                ' value.
                If ._DtMadrak <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col758", "DtMadrak", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@DtMadrak")
                    _objData._lstParameterValue.Add(._DtMadrak)
                End If
                ' TypeSandoughBazneshastegi is a text field for Col761. Its emptiness test is the
                ' only condition on it.
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col761", "TypeSandoughBazneshastegi", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _objData._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                ' The emptiness test looks at Family before _FixFarsi runs. The value actually
                ' bound to Col749 is whatever _FixFarsi returns, not the raw field.
                If ._Family <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col749", "Family", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Family")
                    ' Only Name and Family pass through _FixFarsi before binding; the other text
                    ' fields are bound as given.
                    _objData._lstParameterValue.Add(_FixFarsi(._Family))
                End If
                ' Isar can be forced only when its flag equals _Yes exactly. VB's Or evaluates
                ' both sides, so the flag is read even when Isar is already non-default.
                If (Not ._Isar = Nothing) Or (._Update_Isar = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col760", "Isar", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Isar")
                    ' Isar is added unconverted; when forced, the default value is what Col760
                    ' receives.
                    _objData._lstParameterValue.Add(._Isar)
                End If
                ' Rank maps to Col1044, with the same rule as Isar: a non-default value, or a flag
                ' of exactly _Yes, writes it.
                If (Not ._Rank = Nothing) Or (._Update_Rank = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col1044", "Rank", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Rank")
                    _objData._lstParameterValue.Add(._Rank)
                End If
                ' GradeRotbe maps to Col1043 under the same rule. Rank and GradeRotbe are tested
                ' separately, so either one can be written without the other.
                If (Not ._GradeRotbe = Nothing) Or (._Update_GradeRotbe = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col1043", "GradeRotbe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@GradeRotbe")
                    _objData._lstParameterValue.Add(._GradeRotbe)
                End If
                ' Jensiat is text bound to Col756; empty or Nothing skips it.
                If ._Jensiat <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col756", "Jensiat", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Jensiat")
                    _objData._lstParameterValue.Add(._Jensiat)
                End If
                ' kPosti is tested as text, so a value with leading zeros keeps them when bound to
                ' Col779.
                If ._kPosti <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col779", "kPosti", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@kPosti")
                    _objData._lstParameterValue.Add(._kPosti)
                End If
                ' madrak is compared with its type's default and then bound through CStr, so
                ' Col757 receives its text form. The default itself cannot be written.
                If ._madrak <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col757", "madrak", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@madrak")
                    _objData._lstParameterValue.Add(CStr(._madrak))
                End If
                ' mBargharariHoghogh is compared with String.Empty, so it is handled as text here.
                ' It is bound to Col771 without any numeric conversion in this method.
                If ._mBargharariHoghogh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col771", "mBargharariHoghogh", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@mBargharariHoghogh")
                    _objData._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                ' Mob is text for Col778; an empty value leaves the stored one in place.
                If ._Mob <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col778", "Mob", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Mob")
                    _objData._lstParameterValue.Add(._Mob)
                End If
                ' MsBargharari is text for Col768, with no flag, so it can be changed but not
                ' cleared by this method.
                If ._MsBargharari <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col768", "MsBargharari", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@MsBargharari")
                    _objData._lstParameterValue.Add(._MsBargharari)
                End If
                ' MSodor is text for Col755, skipped when empty.
                If ._MSodor <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col755", "MSodor", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@MSodor")
                    _objData._lstParameterValue.Add(._MSodor)
                End If
                ' As with Family, the emptiness test uses the raw Name, and the value bound to
                ' Col748 is the result of _FixFarsi.
                If ._Name <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col748", "Name", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Name")
                    _objData._lstParameterValue.Add(_FixFarsi(._Name))
                End If
                ' Nbank is text for Col772.
                If ._Nbank <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col772", "Nbank", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Nbank")
                    _objData._lstParameterValue.Add(._Nbank)
                End If
                ' NFather is text for Col750; Nothing and "" are both treated as unset by the
                ' string comparison.
                If ._NFather <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col750", "NFather", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@NFather")
                    _objData._lstParameterValue.Add(._NFather)
                End If
                ' Nshobe is text for Col774.
                If ._Nshobe <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col774", "Nshobe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Nshobe")
                    _objData._lstParameterValue.Add(._Nshobe)
                End If
                'ID_TbPost
                If ._ID_TbPost <> Nothing Then
                    ' The column name is spelled Co2128 here and in the other branch. Both
                    ' spellings must stay identical for the two database types to update the same
                    ' column.
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Co2128", "ID_TbPost", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_TbPost")
                    _objData._lstParameterValue.Add(CStr(._ID_TbPost))
                End If
                ' Post is text for Col764. It is independent of ID_TbPost, so a call may write
                ' either one or both.
                If ._Post <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col764", "Post", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Post")
                    _objData._lstParameterValue.Add(._Post)
                End If
                ' For the _Calrorio codes the unset marker is -1 rather than 0, so 0 is written as an
                ' ordinary code. -1 itself is written only when the matching _Update_ flag is
                ' _Yes.
                If (Not ._CodePost_Calrorio = -1) Or (._Update_CodePost_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2115", "CodePost_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodePost_Calrorio")
                    ' Trace: CodePost_Calrorio = 5 makes 5 = -1 False, Not turns that True, and
                    ' Col2115 is set to 5. A value of -1 with a flag other than _Yes makes both
                    ' sides False, and the column is left alone.
                    _objData._lstParameterValue.Add(._CodePost_Calrorio)
                End If
                ' CodeDastgah_Calrorio maps to Col2116 under the same -1 rule and is bound
                ' unconverted.
                If (Not ._CodeDastgah_Calrorio = -1) Or (._Update_CodeDastgah_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2116", "CodeDastgah_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _objData._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                ' CodeShahresatanMahalKhedmat_Calrorio maps to Col2117. Its own flag is tested,
                ' independent of the other _Calrorio flags.
                If (Not ._CodeShahresatanMahalKhedmat_Calrorio = -1) Or (._Update_CodeShahresatanMahalKhedmat_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2117", "CodeShahresatanMahalKhedmat_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _objData._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                ' CodeMSodor_Calrorio maps to Col2118 with the -1 marker and a flag that must
                ' equal _Yes.
                If (Not ._CodeMSodor_Calrorio = -1) Or (._Update_CodeMSodor_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2118", "CodeMSodor_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                ' CodeMadrak_Calrorio maps to Col2119 under the same rule.
                If (Not ._CodeMadrak_Calrorio = -1) Or (._Update_CodeMadrak_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2119", "CodeMadrak_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                ' CodeReshtehMadrak_Calrorio maps to Col2120. It is the last of the fields that
                ' use -1 as their unset marker.
                If (Not ._CodeReshtehMadrak_Calrorio = -1) Or (._Update_CodeReshtehMadrak_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2120", "CodeReshtehMadrak_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                ' Registered_Calrorio is the exception among the _Calrorio fields. It is compared
                ' with Nothing, the type's default, not with -1, so its default is skipped unless
                ' the flag is _Yes.
                If (Not ._Registered_Calrorio = Nothing) Or (._Update_Registered_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2306", "Registered_Calrorio", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Registered_Calrorio")
                    _objData._lstParameterValue.Add(._Registered_Calrorio)
                End If
                If ._Raste <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col763", "Raste", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Raste")
                    _objData._lstParameterValue.Add(._Raste)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col759", "ReshteMadrak", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ReshteMadrak")
                    _objData._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._Rotbe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The parameter is named RotbeShoghli although the field is _Rotbe. The name
                    ' passed to the helper and the one added to _lstParameterName must stay
                    ' identical. Tedad, Mborn, Sn_Form and Dt_Form differ from their field names
                    ' in the same way.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col765", "RotbeShoghli", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@RotbeShoghli")
                    ' Rotbe has no flag, so its default value cannot be written. Any other value
                    ' reaches Col765 as text through CStr.
                    _objData._lstParameterValue.Add(CStr(._Rotbe))
                End If

                ' PerfectTalent is compared with its default and added unconverted to Col2131,
                ' with no flag to force the default.
                If ._PerfectTalent <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col2131", "PerfectTalent", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@PerfectTalent")
                    _objData._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Sabghe is bound as text through CStr to Col781 and is skipped at its default
                ' value.
                If ._Sabghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col781", "Sabghe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Sabghe")
                    _objData._lstParameterValue.Add(CStr(._Sabghe))
                End If
                ' serialSh is text for Col753, skipped when empty.
                If ._serialSh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col753", "serialSh", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@serialSh")
                    _objData._lstParameterValue.Add(._serialSh)
                End If
                ' ShHesab is handled as text for Col773, so any leading zeros are passed through
                ' unchanged.
                If ._ShHesab <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col773", "ShHesab", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ShHesab")
                    _objData._lstParameterValue.Add(._ShHesab)
                End If
                ' ShMostakhdem is text for Col780.
                If ._ShMostakhdem <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col780", "ShMostakhdem", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ShMostakhdem")
                    _objData._lstParameterValue.Add(._ShMostakhdem)
                End If
                ' ShSh is text for Col752; it has no flag and cannot be cleared here.
                If ._ShSh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col752", "ShSh", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ShSh")
                    _objData._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe is compared with its default and bound as text through CStr to Col766.
                If ._Tabaghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col766", "Tabaghe", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Tabaghe")
                    _objData._lstParameterValue.Add(CStr(._Tabaghe))
                End If

                ' Tel is text for Col777, skipped when empty.
                If ._Tel <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col777", "Tel", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Tel")
                    _objData._lstParameterValue.Add(._Tel)
                End If

                ' tedad is compared with String.Empty, so it is a text field here even though it
                ' goes to Col782 under the capitalised name Tedad.
                If ._tedad <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col782", "Tedad", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Tedad")
                    _objData._lstParameterValue.Add(._tedad)
                End If

                ' Month is compared with its type's default, so the default value never reaches
                ' Col783. Other values are bound as text.
                If ._Month <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col783", "Month", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Month")
                    _objData._lstParameterValue.Add(CStr(._Month))
                End If

                ' Day follows the same rule as Month and is written to Col784 as text.
                If ._Day <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col784", "Day", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Day")
                    _objData._lstParameterValue.Add(CStr(._Day))
                End If

                ' MBorn is text for Col788. The field is MBorn, the parameter Mborn, and both the
                ' helper argument and the list entry must use Mborn.
                If ._MBorn <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col788", "Mborn", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Mborn")
                    _objData._lstParameterValue.Add(._MBorn)
                End If

                ' SeriHarf is text for Col785.
                If ._SeriHarf <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col785", "SeriHarf", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@SeriHarf")
                    _objData._lstParameterValue.Add(._SeriHarf)
                End If

                ' SeriNumber is compared with String.Empty, so despite its name it is handled and
                ' bound as text to Col786.
                If ._SeriNumber <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col786", "SeriNumber", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@SeriNumber")
                    _objData._lstParameterValue.Add(._SeriNumber)
                End If

                ' TypeEstekhdam is text for Col789, skipped when empty.
                If ._TypeEstekhdam <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col789", "TypeEstekhdam", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@TypeEstekhdam")
                    _objData._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' Text fields are normally skipped when empty. The _Update_SnDaftarKol flag lets
                ' an empty value be written, which clears the column. This test and the flag tests
                ' below compare with <> _Updated._No, so any _Updated member other than _No forces
                ' the write. The earlier flag tests require exactly _Yes.
                If ._SnDaftarKol <> String.Empty Or ._Update_SnDaftarKol <> _Updated._No Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col796", "SnDaftarKol", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@SnDaftarKol")
                    ' When the flag forces the write, the field's current value, empty or Nothing,
                    ' is what is added to the list for Col796.
                    _objData._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' SnForm goes to Col790 under the parameter name Sn_Form, and only when it is
                ' non-empty.
                If ._SnForm <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col790", "Sn_Form", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Sn_Form")
                    _objData._lstParameterValue.Add(._SnForm)
                End If

                ' DtForm goes to Col791 under Dt_Form as unparsed text.
                If ._DtForm <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col791", "Dt_Form", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Dt_Form")
                    _objData._lstParameterValue.Add(._DtForm)
                End If

                ' GorohErfaghi maps to Col793. It is written when non-default or when its flag is
                ' anything other than _No, and is bound unconverted.
                If (Not ._GorohErfaghi = Nothing) Or (._Update_GorohErfaghi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col793", "GorohErfaghi", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@GorohErfaghi")
                    _objData._lstParameterValue.Add(._GorohErfaghi)
                End If

                ' Col792 is assigned after Col793. SET order does not matter to SQL; only the
                ' match between the text and the lists does.
                If (Not ._GorohTashvighi = Nothing) Or (._Update_GorohTashvighi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col792", "GorohTashvighi", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@GorohTashvighi")
                    _objData._lstParameterValue.Add(._GorohTashvighi)
                End If

                ' TabagheTashvighi maps to Col794 under the same non-default-or-flag rule.
                If (Not ._TabagheTashvighi = Nothing) Or (._Update_TabagheTashvighi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col794", "TabagheTashvighi", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@TabagheTashvighi")
                    _objData._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' ID_Log_TbH580 maps to Col745. Its flag lets the default value be written, unlike
                ' most of the ID fields above.
                If (Not ._ID_Log_TbH580 = Nothing) Or (._Update_ID_Log_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col745", "ID_Log_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_Log_TbH580")
                    _objData._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                ' Status is skipped when it equals _StateHokm._None unless its flag is set. It is
                ' bound as the text of its integer value, so a member with value 2 is sent as "2".
                If (Not ._Status_TbH580 = _StateHokm._None) Or (._Update_Status_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col798", "Status_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Status_TbH580")
                    _objData._lstParameterValue.Add(CStr(CType(._Status_TbH580, Integer)))
                End If
                ' ID_TbPrs is converted to Double before the test, so 0 counts as unset. A value
                ' CDbl cannot convert throws here instead of skipping the field. The unconverted
                ' value is what gets bound.
                If CDbl((._ID_TbPrs)) <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col746", "ID_TbPrs", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_TbPrs")
                    _objData._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' DtRegister_TbH580 is text for Col747, with no flag, so an empty value never
                ' overwrites the stored one.
                If ._DtRegister_TbH580 <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col747", "DtRegister_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@DtRegister_TbH580")
                    _objData._lstParameterValue.Add(._DtRegister_TbH580)
                End If
                ' TimeRegister_TbH580 is text for Col812. It is tested separately from the
                ' register date, so one can be sent without the other.
                If ._TimeRegister_TbH580 <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col812", "TimeRegister_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@TimeRegister_TbH580")
                    _objData._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                ' User_Modified is text for Col797. With no flag, this method can change it but
                ' cannot blank it.
                If ._User_Modified <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col797", "User_Modified", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@User_Modified")
                    _objData._lstParameterValue.Add(._User_Modified)
                End If
                ' Type_TbH580 has no _Update_ flag, so its member with value 0 can never be
                ' written by this method. Other members are bound as the text of their integer
                ' value.
                If ._Type_TbH580 <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col799", "Type_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Type_TbH580")
                    _objData._lstParameterValue.Add(CStr(CType(._Type_TbH580, Integer)))
                End If
                ' Sal_Tajil_TbH580 maps to Col819. It is written when non-default or when its flag
                ' is not _No.
                If (Not ._Sal_Tajil_TbH580 = Nothing) Or (._Update_Sal_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col819", "Sal_Tajil_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                ' Mah_Tajil_TbH580 maps to Col820. It has its own flag, so it can be written with
                ' or without the year field above.
                If (Not ._Mah_Tajil_TbH580 = Nothing) Or (._Update_Mah_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col820", "Mah_Tajil_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                ' Roz_Tajil_TbH580 maps to Col821. Together with the two fields above, any subset
                ' of the three may be written in one call.
                If (Not ._Roz_Tajil_TbH580 = Nothing) Or (._Update_Roz_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col821", "Roz_Tajil_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                If (Not ._SabegheModiriat_TbH580 = Nothing) Or (._Update_SabegheModiriat_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' _SabegheModiriat_TbH580 binds under the name Modiriat_TbH580. Renaming
                    ' either side alone breaks the binding.
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col822", "Modiriat_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Modiriat_TbH580")
                    ' The value is the field _SabegheModiriat_TbH580, added unconverted at the
                    ' same position as the @Modiriat_TbH580 name just added.
                    _objData._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                ' Ave_TbH580 maps to Col823. It is written when non-default or when flagged, and
                ' added unconverted.
                If (Not ._Ave_TbH580 = Nothing) Or (._Update_Ave_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col823", "Ave_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Ave_TbH580")
                    _objData._lstParameterValue.Add(._Ave_TbH580)
                End If
                ' Hogh_TbH580 maps to Col824 under the same rule.
                If (Not ._Hogh_TbH580 = Nothing) Or (._Update_Hogh_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col824", "Hogh_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Hogh_TbH580")
                    _objData._lstParameterValue.Add(._Hogh_TbH580)
                End If
                ' Serial_TbH580 has no flag, so its default is skipped. Other values are bound as
                ' text through CStr.
                If ._Serial_TbH580 <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col825", "Serial_TbH580", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@Serial_TbH580")
                    _objData._lstParameterValue.Add(CStr(._Serial_TbH580))
                End If
                ' ID_TbUser is the last candidate in this branch. It is added unconverted to
                ' Col839 and skipped at its default.
                If ._ID_TbUser <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= _GetString_EncryptByPassPhrase("Col839", "ID_TbUser", _TypeItem._Update_Value)
                    _objData._lstParameterName.Add("@ID_TbUser")
                    _objData._lstParameterValue.Add(._ID_TbUser)
                End If

            Else
                ' This branch mirrors the one above field for field but writes each assignment
                ' directly as "Col=@Param". Address again comes first and needs no comma check.
                If ._Adress <> String.Empty Then
                    _Has_Field = True
                    ' The text holds only parameter names, never record values. Example: with only
                    ' Address and Tel set, the finished statement is "Update Tb69 Set
                    ' Col776=@Address,Col777=@Tel Where Col744=@ID_TbH580". The names are then
                    ' @Address, @Tel and @ID_TbH580, with values in that same order.
                    _objData._StrSql &= "Col776=@Address"
                    _objData._lstParameterName.Add("@Address")
                    _objData._lstParameterValue.Add(._Adress)
                End If
                ' As in the other branch, an empty or Nothing value skips Col936.
                If ._Calculated_Parameter_TbH580 <> String.Empty Then
                    '@Calculated_Parameter_TbH580
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The literal must name exactly the parameter added on the next line; a
                    ' mismatch leaves @Calculated_Parameter_TbH580 without a value in the
                    ' statement.
                    _objData._StrSql &= "Col936=@Calculated_Parameter_TbH580"
                    _objData._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If
                If ._Current_Parameter_TbH580 <> String.Empty Then
                    '@Current_Parameter_TbH580
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Col937 is paired with @Current_Parameter_TbH580, the same pairing the other
                    ' branch builds through the helper.
                    _objData._StrSql &= "Col937=@Current_Parameter_TbH580"
                    _objData._lstParameterName.Add("@Current_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If
                If ._Bimeh <> String.Empty Then

                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' After this block with Address also set, the text reads "Update Tb69 Set
                    ' Col776=@Address,Col767=@Bimeh".
                    _objData._StrSql &= "Col767=@Bimeh"
                    _objData._lstParameterName.Add("@Bimeh")
                    _objData._lstParameterValue.Add(._Bimeh)
                End If
                If ._ID_Mantaghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' ID_Mantaghe is skipped at its type's default and bound as text, matching the
                    ' other branch.
                    _objData._StrSql &= "Col795=@ID_Mantaghe"
                    _objData._lstParameterName.Add("@ID_Mantaghe")
                    _objData._lstParameterValue.Add(CStr(._ID_Mantaghe))
                End If
                '@ID_Mantaghe_Sodor
                If ._ID_Mantaghe_Sodor <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2157=@ID_Mantaghe_Sodor"
                    _objData._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _objData._lstParameterValue.Add(CStr(._ID_Mantaghe_Sodor))
                End If
                ' Same rule as in the branch above: 0 is skipped unless _Update_ChildNo is _Yes.
                If (Not ._ChildNo = Nothing) Or (._Update_ChildNo = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Col967 takes ChildNo unconverted, the same as in the other branch.
                    _objData._StrSql &= "Col967=@ChildNo"
                    _objData._lstParameterName.Add("@ChildNo")
                    _objData._lstParameterValue.Add(._ChildNo)
                End If

                If ._ID_TbH580_Transfer <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col854=@ID_TbH580_Transfer"
                    _objData._lstParameterName.Add("@ID_TbH580_Transfer")
                    _objData._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If
                If ._CMeli <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Text fields in this branch use the same emptiness tests as the other branch,
                    ' so both database types skip the same fields.
                    _objData._StrSql &= "Col751=@CMeli"
                    _objData._lstParameterName.Add("@CMeli")
                    _objData._lstParameterValue.Add(._CMeli)
                End If
                If ._Cshobe <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col775=@Cshobe"
                    _objData._lstParameterName.Add("@Cshobe")
                    _objData._lstParameterValue.Add(._Cshobe)
                End If
                If ._DtBargharari <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' DtBargharari is written as unparsed text, as in the other branch.
                    _objData._StrSql &= "Col770=@DtBargharari"
                    _objData._lstParameterName.Add("@DtBargharari")
                    _objData._lstParameterValue.Add(._DtBargharari)
                End If
                If ._dtEjra <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col769=@dtEjra"
                    _objData._lstParameterName.Add("@dtEjra")
                    _objData._lstParameterValue.Add(._dtEjra)
                End If
                If ._DtBorn <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col754=@DtBorn"
                    _objData._lstParameterName.Add("@DtBorn")
                    _objData._lstParameterValue.Add(._DtBorn)
                End If
                If ._dtEstekhdam <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col762=@dtEstekhdam"
                    _objData._lstParameterName.Add("@dtEstekhdam")
                    _objData._lstParameterValue.Add(._dtEstekhdam)
                End If
                If ._DtMadrak <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col758=@DtMadrak"
                    _objData._lstParameterName.Add("@DtMadrak")
                    _objData._lstParameterValue.Add(._DtMadrak)
                End If
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col761=@TypeSandoughBazneshastegi"
                    _objData._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _objData._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                If ._Family <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Family is again passed through _FixFarsi only after the raw value has passed
                    ' the emptiness test.
                    _objData._StrSql &= "Col749=@Family"
                    _objData._lstParameterName.Add("@Family")
                    _objData._lstParameterValue.Add(_FixFarsi(._Family))
                End If
                If (Not ._Isar = Nothing) Or (._Update_Isar = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Isar is forced only by a flag of exactly _Yes, the same test as the other
                    ' branch.
                    _objData._StrSql &= "Col760=@Isar"
                    _objData._lstParameterName.Add("@Isar")
                    _objData._lstParameterValue.Add(._Isar)
                End If
                If (Not ._Rank = Nothing) Or (._Update_Rank = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col1044=@Rank"
                    _objData._lstParameterName.Add("@Rank")
                    _objData._lstParameterValue.Add(._Rank)
                End If
                If (Not ._GradeRotbe = Nothing) Or (._Update_GradeRotbe = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col1043=@GradeRotbe"
                    _objData._lstParameterName.Add("@GradeRotbe")
                    _objData._lstParameterValue.Add(._GradeRotbe)
                End If
                If ._Jensiat <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col756=@Jensiat"
                    _objData._lstParameterName.Add("@Jensiat")
                    _objData._lstParameterValue.Add(._Jensiat)
                End If
                If ._kPosti <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col779=@kPosti"
                    _objData._lstParameterName.Add("@kPosti")
                    _objData._lstParameterValue.Add(._kPosti)
                End If
                If ._madrak <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' madrak is bound as text through CStr and skipped at its default.
                    _objData._StrSql &= "Col757=@madrak"
                    _objData._lstParameterName.Add("@madrak")
                    _objData._lstParameterValue.Add(CStr(._madrak))
                End If
                If ._mBargharariHoghogh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col771=@mBargharariHoghogh"
                    _objData._lstParameterName.Add("@mBargharariHoghogh")
                    _objData._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                If ._Mob <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col778=@Mob"
                    _objData._lstParameterName.Add("@Mob")
                    _objData._lstParameterValue.Add(._Mob)
                End If
                If ._MsBargharari <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col768=@MsBargharari"
                    _objData._lstParameterName.Add("@MsBargharari")
                    _objData._lstParameterValue.Add(._MsBargharari)
                End If
                If ._MSodor <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col755=@MSodor"
                    _objData._lstParameterName.Add("@MSodor")
                    _objData._lstParameterValue.Add(._MSodor)
                End If
                If ._Name <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Name, like Family, is bound as the result of _FixFarsi.
                    _objData._StrSql &= "Col748=@Name"
                    _objData._lstParameterName.Add("@Name")
                    _objData._lstParameterValue.Add(_FixFarsi(._Name))
                End If
                If ._Nbank <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col772=@Nbank"
                    _objData._lstParameterName.Add("@Nbank")
                    _objData._lstParameterValue.Add(._Nbank)
                End If
                If ._NFather <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col750=@NFather"
                    _objData._lstParameterName.Add("@NFather")
                    _objData._lstParameterValue.Add(._NFather)
                End If
                If ._Nshobe <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col774=@Nshobe"
                    _objData._lstParameterName.Add("@Nshobe")
                    _objData._lstParameterValue.Add(._Nshobe)
                End If
                'ID_TbPost
                If ._ID_TbPost <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The column name keeps the spelling Co2128 used in the other branch.
                    _objData._StrSql &= "Co2128=@ID_TbPost"
                    _objData._lstParameterName.Add("@ID_TbPost")
                    _objData._lstParameterValue.Add(CStr(._ID_TbPost))
                End If
                If ._Post <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col764=@Post"
                    _objData._lstParameterName.Add("@Post")
                    _objData._lstParameterValue.Add(._Post)
                End If
                ' -1 is the unset marker here too, so 0 is written as a normal code.
                If (Not ._CodePost_Calrorio = -1) Or (._Update_CodePost_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2115=@CodePost_Calrorio"
                    _objData._lstParameterName.Add("@CodePost_Calrorio")
                    _objData._lstParameterValue.Add(._CodePost_Calrorio)
                End If
                If (Not ._CodeDastgah_Calrorio = -1) Or (._Update_CodeDastgah_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2116=@CodeDastgah_Calrorio"
                    _objData._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _objData._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If
                If (Not ._CodeShahresatanMahalKhedmat_Calrorio = -1) Or (._Update_CodeShahresatanMahalKhedmat_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2117=@CodeShahresatanMahalKhedmat_Calrorio"
                    _objData._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _objData._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If
                If (Not ._CodeMSodor_Calrorio = -1) Or (._Update_CodeMSodor_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2118=@CodeMSodor_Calrorio"
                    _objData._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If
                If (Not ._CodeMadrak_Calrorio = -1) Or (._Update_CodeMadrak_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2119=@CodeMadrak_Calrorio"
                    _objData._lstParameterName.Add("@CodeMadrak_Calrorio")
                    ' Col2119 gets CodeMadrak_Calrorio unconverted, under the -1 rule.
                    _objData._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If
                If (Not ._CodeReshtehMadrak_Calrorio = -1) Or (._Update_CodeReshtehMadrak_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2120=@CodeReshtehMadrak_Calrorio"
                    _objData._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If
                If (Not ._Registered_Calrorio = Nothing) Or (._Update_Registered_Calrorio = _Updated._Yes) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Registered_Calrorio again uses Nothing as its unset marker, not -1.
                    _objData._StrSql &= "Col2306=@Registered_Calrorio"
                    _objData._lstParameterName.Add("@Registered_Calrorio")
                    _objData._lstParameterValue.Add(._Registered_Calrorio)
                End If
                If ._Raste <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col763=@Raste"
                    _objData._lstParameterName.Add("@Raste")
                    _objData._lstParameterValue.Add(._Raste)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col759=@ReshteMadrak"
                    _objData._lstParameterName.Add("@ReshteMadrak")
                    _objData._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._Rotbe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The parameter is named RotbeShoghli here too, and the literal and the list
                    ' entry agree.
                    _objData._StrSql &= "Col765=@RotbeShoghli"
                    _objData._lstParameterName.Add("@RotbeShoghli")
                    _objData._lstParameterValue.Add(CStr(._Rotbe))
                End If

                If ._PerfectTalent <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col2131=@PerfectTalent"
                    _objData._lstParameterName.Add("@PerfectTalent")
                    _objData._lstParameterValue.Add(._PerfectTalent)
                End If

                If ._Sabghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' Sabghe is bound through CStr and skipped at its default.
                    _objData._StrSql &= "Col781=@Sabghe"
                    _objData._lstParameterName.Add("@Sabghe")
                    _objData._lstParameterValue.Add(CStr(._Sabghe))
                End If
                If ._serialSh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col753=@serialSh"
                    _objData._lstParameterName.Add("@serialSh")
                    _objData._lstParameterValue.Add(._serialSh)
                End If
                If ._ShHesab <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col773=@ShHesab"
                    _objData._lstParameterName.Add("@ShHesab")
                    _objData._lstParameterValue.Add(._ShHesab)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col780=@ShMostakhdem"
                    _objData._lstParameterName.Add("@ShMostakhdem")
                    _objData._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col752=@ShSh"
                    _objData._lstParameterName.Add("@ShSh")
                    _objData._lstParameterValue.Add(._ShSh)
                End If

                If ._Tabaghe <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col766=@Tabaghe"
                    _objData._lstParameterName.Add("@Tabaghe")
                    _objData._lstParameterValue.Add(CStr(._Tabaghe))
                End If

                If ._Tel <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col777=@Tel"
                    _objData._lstParameterName.Add("@Tel")
                    _objData._lstParameterValue.Add(._Tel)
                End If

                If ._tedad <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The literal uses @Tedad while the field is _tedad, matching the other
                    ' branch.
                    _objData._StrSql &= "Col782=@Tedad"
                    _objData._lstParameterName.Add("@Tedad")
                    _objData._lstParameterValue.Add(._tedad)
                End If

                If ._Month <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col783=@Month"
                    _objData._lstParameterName.Add("@Month")
                    _objData._lstParameterValue.Add(CStr(._Month))
                End If

                If ._Day <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col784=@Day"
                    _objData._lstParameterName.Add("@Day")
                    _objData._lstParameterValue.Add(CStr(._Day))
                End If

                If ._MBorn <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The literal uses @Mborn for the MBorn field.
                    _objData._StrSql &= "Col788=@Mborn"
                    _objData._lstParameterName.Add("@Mborn")
                    _objData._lstParameterValue.Add(._MBorn)
                End If

                If ._SeriHarf <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col785=@SeriHarf"
                    _objData._lstParameterName.Add("@SeriHarf")
                    _objData._lstParameterValue.Add(._SeriHarf)
                End If

                If ._SeriNumber <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col786=@SeriNumber"
                    _objData._lstParameterName.Add("@SeriNumber")
                    _objData._lstParameterValue.Add(._SeriNumber)
                End If

                If ._TypeEstekhdam <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col789=@TypeEstekhdam"
                    _objData._lstParameterName.Add("@TypeEstekhdam")
                    _objData._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' An empty SnDaftarKol is written whenever its flag is anything other than _No.
                If ._SnDaftarKol <> String.Empty Or ._Update_SnDaftarKol <> _Updated._No Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col796=@SnDaftarKol"
                    _objData._lstParameterName.Add("@SnDaftarKol")
                    _objData._lstParameterValue.Add(._SnDaftarKol)
                End If

                If ._SnForm <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' SnForm binds as @Sn_Form, the same name used by the other branch.
                    _objData._StrSql &= "Col790=@Sn_Form"
                    _objData._lstParameterName.Add("@Sn_Form")
                    _objData._lstParameterValue.Add(._SnForm)
                End If

                If ._DtForm <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' DtForm binds as @Dt_Form.
                    _objData._StrSql &= "Col791=@Dt_Form"
                    _objData._lstParameterName.Add("@Dt_Form")
                    _objData._lstParameterValue.Add(._DtForm)
                End If

                If (Not ._GorohErfaghi = Nothing) Or (._Update_GorohErfaghi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col793=@GorohErfaghi"
                    _objData._lstParameterName.Add("@GorohErfaghi")
                    _objData._lstParameterValue.Add(._GorohErfaghi)
                End If

                If (Not ._GorohTashvighi = Nothing) Or (._Update_GorohTashvighi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' GorohTashvighi goes to Col792, written when non-default or when its flag is
                    ' not _No.
                    _objData._StrSql &= "Col792=@GorohTashvighi"
                    _objData._lstParameterName.Add("@GorohTashvighi")
                    _objData._lstParameterValue.Add(._GorohTashvighi)
                End If

                If (Not ._TabagheTashvighi = Nothing) Or (._Update_TabagheTashvighi <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col794=@TabagheTashvighi"
                    _objData._lstParameterName.Add("@TabagheTashvighi")
                    _objData._lstParameterValue.Add(._TabagheTashvighi)
                End If

                If (Not ._ID_Log_TbH580 = Nothing) Or (._Update_ID_Log_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col745=@ID_Log_TbH580"
                    _objData._lstParameterName.Add("@ID_Log_TbH580")
                    _objData._lstParameterValue.Add(._ID_Log_TbH580)
                End If
                ' Status is bound as the text of its integer value, and _StateHokm._None is
                ' skipped unless flagged.
                If (Not ._Status_TbH580 = _StateHokm._None) Or (._Update_Status_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col798=@Status_TbH580"
                    _objData._lstParameterName.Add("@Status_TbH580")
                    _objData._lstParameterValue.Add(CStr(CType(._Status_TbH580, Integer)))
                End If
                ' 0 counts as unset, and a value CDbl cannot convert throws, as in the branch
                ' above.
                If CDbl((._ID_TbPrs)) <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col746=@ID_TbPrs"
                    _objData._lstParameterName.Add("@ID_TbPrs")
                    ' The unconverted ID_TbPrs is added even though the test used its CDbl form.
                    _objData._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._DtRegister_TbH580 <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col747=@DtRegister_TbH580"
                    _objData._lstParameterName.Add("@DtRegister_TbH580")
                    _objData._lstParameterValue.Add(._DtRegister_TbH580)
                End If
                If ._TimeRegister_TbH580 <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col812=@TimeRegister_TbH580"
                    _objData._lstParameterName.Add("@TimeRegister_TbH580")
                    _objData._lstParameterValue.Add(._TimeRegister_TbH580)
                End If
                If ._User_Modified <> String.Empty Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col797=@User_Modified"
                    _objData._lstParameterName.Add("@User_Modified")
                    ' User_Modified can be changed but not cleared, as in the other branch.
                    _objData._lstParameterValue.Add(._User_Modified)
                End If
                ' The zero member of Type_TbH580 cannot be written, since there is no _Update_
                ' flag.
                If ._Type_TbH580 <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col799=@Type_TbH580"
                    _objData._lstParameterName.Add("@Type_TbH580")
                    _objData._lstParameterValue.Add(CStr(CType(._Type_TbH580, Integer)))
                End If
                If (Not ._Sal_Tajil_TbH580 = Nothing) Or (._Update_Sal_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col819=@Sal_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Sal_Tajil_TbH580)
                End If
                If (Not ._Mah_Tajil_TbH580 = Nothing) Or (._Update_Mah_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col820=@Mah_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Mah_Tajil_TbH580)
                End If
                If (Not ._Roz_Tajil_TbH580 = Nothing) Or (._Update_Roz_Tajil_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col821=@Roz_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Roz_Tajil_TbH580)
                End If
                If (Not ._SabegheModiriat_TbH580 = Nothing) Or (._Update_SabegheModiriat_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    ' The parameter name Modiriat_TbH580 must match the one added to
                    ' _lstParameterName just below.
                    _objData._StrSql &= "Col822=@Modiriat_TbH580"
                    ' Name and value are added together, which keeps the two lists at equal
                    ' length.
                    _objData._lstParameterName.Add("@Modiriat_TbH580")
                    _objData._lstParameterValue.Add(._SabegheModiriat_TbH580)
                End If
                If (Not ._Ave_TbH580 = Nothing) Or (._Update_Ave_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col823=@Ave_TbH580"
                    _objData._lstParameterName.Add("@Ave_TbH580")
                    _objData._lstParameterValue.Add(._Ave_TbH580)
                End If
                If (Not ._Hogh_TbH580 = Nothing) Or (._Update_Hogh_TbH580 <> _Updated._No) Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col824=@Hogh_TbH580"
                    _objData._lstParameterName.Add("@Hogh_TbH580")
                    ' Col824 gets Hogh_TbH580 unconverted when non-default or when flagged.
                    _objData._lstParameterValue.Add(._Hogh_TbH580)
                End If
                If ._Serial_TbH580 <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col825=@Serial_TbH580"
                    _objData._lstParameterName.Add("@Serial_TbH580")
                    _objData._lstParameterValue.Add(CStr(._Serial_TbH580))
                End If
                If ._ID_TbUser <> Nothing Then
                    If _Has_Field Then
                        _objData._StrSql &= ","
                    End If
                    _Has_Field = True
                    _objData._StrSql &= "Col839=@ID_TbUser"
                    _objData._lstParameterName.Add("@ID_TbUser")
                    ' ID_TbUser is the last SET candidate in this branch too. After it, the number
                    ' of list entries equals the number of assignments written.
                    _objData._lstParameterValue.Add(._ID_TbUser)
                End If


            End If

            ' With no assignment the text would be "Update Tb69 Set  Where ..." and invalid, so
            ' nothing runs and False is returned. The key parameter is appended after every SET
            ' parameter, which keeps the name and value lists aligned.
            If _Has_Field Then
                ' Only the single row matching the key is targeted. The key is always bound, even
                ' when its value is 0 or empty.
                _objData._StrSql &= " Where Col744=@ID_TbH580"
                ' Adding the key name after every SET name places it at the same index as its
                ' value. Example: with three SET fields, @ID_TbH580 is at index 3 in both lists.
                _objData._lstParameterName.Add("@ID_TbH580")
                ' The key value is taken straight from the record, unconverted and untested.
                _objData._lstParameterValue.Add(._ID_TbH580)
                ' The arguments passed are _TypeDataBase.None, an empty string and False, and
                ' whatever _ExecuteData returns becomes this method's result. Because that call
                ' comes last, the SQL text and both lists are complete when it runs.
                Return _objData._ExecuteData(_TypeDataBase.None, "", False)
            End If
        End With
    End Function
End Class
