' Turns one ClsTbH580Data.InfoTable record into a parameterized INSERT on Tb69 and hands it to a
' ClsDataBase object to run. One ClsDataBase instance carries four things built in step: the
' column list, the VALUES list, and the paired parameter-name and parameter-value lists. All four
' are appended field by field in one fixed order. Two nearly identical branches do this work,
' chosen by the requested database type and ClsGlobal._Current_DataBase. The first takes each
' VALUES entry from ClsGlobal._GetString_EncryptByPassPhrase, while the second writes the bare
' parameter names. Only after every field has been visited is _StrSql put together and _InsertData
' called with the caller's type and path.
#Region "Option Definitions"
Option Explicit On
#End Region

Partial Public Class ClsTbH580Access
    ''' <summary>
    ''' Builds and runs an INSERT into Tb69 from the fields of _info that hold values. Text fields
    ''' are skipped when empty or Nothing, and most numbers when 0. The Calrorio codes are skipped when
    ''' -1, and several fields can be forced in by their _Update_ flag. _Var_TypeDatabase selects
    ''' the passphrase or plain branch and, together with _StrPath, is passed on to _InsertData.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbH580Data.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        ' The parameter lists filled below and the _StrSql set at the end both live on this one
        ' instance. _InsertData is called on this same instance, so everything the INSERT needs
        ' must be added to it rather than to another ClsDataBase.
        Dim _objData As New ClsDataBase
        ' Collects the INSERT column list as comma-joined names with no spaces. For example, it
        ' holds "Col776,Col767" when only Adress and Bimeh hold text.
        Dim _STRField As String = String.Empty
        ' Holds the VALUES list, one entry per column of _STRField in the same order. In the plain
        ' branch each entry is a parameter name, for example "@Address,@Bimeh". In the passphrase
        ' branch each entry is whatever text _GetString_EncryptByPassPhrase returns for that
        ' field.
        Dim _STRValue As String = String.Empty

        ' Turns True once the first column has been added and never goes back to False. Every
        ' later block reads it to decide whether a comma must come first. The final assembly reads
        ' it to decide whether the column and VALUES lists are appended at all.
        Dim _First As Boolean = False

        With _info
            ' The passphrase branch runs only when the caller left _Var_TypeDatabase at None and
            ' the current database is Network or Local_SqlExperss. Any explicitly passed type,
            ' Send included, goes to the Else branch, as does None with any other current
            ' database. For example, None with a Network current database takes this branch, while
            ' Send with the same current database takes the plain one. VB's And and Or evaluate
            ' both sides, but every operand here is a plain comparison.
            If (_Var_TypeDatabase = ClsGlobal._TypeDataBase.None) And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then


                ' Adress is visited first, so this block assigns _STRField and _STRValue outright
                ' instead of appending, and it needs no comma check. If Adress is empty, whichever
                ' block fires next starts the lists through its _First test. The column and
                ' parameter use the spelling Address, while the record field is _Adress.
                If (._Adress <> String.Empty) Then
                    _First = True
                    _STRField = "Col776"
                    ' The VALUES entry is the text returned for the name Address, passed twice
                    ' together with the _Insert_Value item type, not the bare parameter. The
                    ' @Address parameter is still added below, so the parameter lists look the
                    ' same as in the plain branch.
                    _STRValue = ClsGlobal._GetString_EncryptByPassPhrase("Address", "Address", ClsGlobal._TypeItem._Insert_Value)
                    ' The name list and value list always grow by one Add each, together. That
                    ' keeps index n of one paired with index n of the other. Adding to only one
                    ' list would shift every pairing after it.
                    _objData._lstParameterName.Add("@Address")
                    _objData._lstParameterValue.Add(._Adress)
                End If

                ' Every later block repeats one pattern: a comma if _First is already True, then
                ' the column, the VALUES entry and a parameter pair. For example, with Adress and
                ' this field both set, _STRField goes from "Col776" to "Col776,Col936".
                If (._Calculated_Parameter_TbH580 <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    ' Setting _First again when it is already True is harmless. The assignment
                    ' matters for whichever block is the first to qualify, because it turns on
                    ' comma insertion for all the blocks after it.
                    _First = True
                    _STRField = _STRField & "Col936"
                    ' As with Address, the field name is passed twice with _Insert_Value. The
                    ' returned text is appended to _STRValue at the same position that Col936
                    ' takes in _STRField.
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Calculated_Parameter_TbH580", "Calculated_Parameter_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If

                ' Col937 directly follows Col936 in both lists when both parameter fields hold
                ' text. If only this one is set, it is the first entry in both lists and no comma
                ' is added before it.
                If (._Current_Parameter_TbH580 <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col937"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Current_Parameter_TbH580", "Current_Parameter_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Current_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If

                ' Text fields are tested with <> String.Empty. In VB string comparison, Nothing
                ' equals an empty string, so a field left as Nothing is skipped just like "". A
                ' field holding only spaces is not empty and is written as given.
                If (._Bimeh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col767"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Bimeh", "Bimeh", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Bimeh")
                    _objData._lstParameterValue.Add(._Bimeh)
                End If

                ' Numeric fields such as ID_Mantaghe are skipped when 0, so this method never puts
                ' an explicit 0 into Col795. The column is then missing from the INSERT
                ' altogether. A value such as 12 or -5 is written unchanged.
                If (._ID_Mantaghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col795"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe", "ID_Mantaghe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_Mantaghe")
                    _objData._lstParameterValue.Add(._ID_Mantaghe)
                End If

                ' Column numbers do not follow the order of the blocks; this one is Col2157,
                ' placed between Col795 and Col967. Only the name matters to the INSERT, and block
                ' order only decides where the column sits in the lists.
                If (._ID_Mantaghe_Sodor <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2157"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe_Sodor", "ID_Mantaghe_Sodor", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _objData._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If

                ' A ChildNo of 0 cannot be told apart from an unset value here, so it leaves
                ' Col967 out. A ChildNo of 2 adds Col967 and pairs @ChildNo with 2.
                If (._ChildNo <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col967"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ChildNo", "ChildNo", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ChildNo")
                    _objData._lstParameterValue.Add(._ChildNo)
                End If

                ' Uses the same zero-skip rule. An ID_TbH580_Transfer of 0 omits Col854, and any
                ' other number, negative ones included, is written.
                If (._ID_TbH580_Transfer <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col854"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbH580_Transfer", "ID_TbH580_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_TbH580_Transfer")
                    _objData._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If

                ' Example of the growing lists: with Adress, CMeli and Name set and nothing else,
                ' _STRField ends as "Col776,Col751,Col748". The parameter names follow the same
                ' order: @Address, @CMeli, @Name.
                If (._CMeli <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col751"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CMeli", "CMeli", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CMeli")
                    _objData._lstParameterValue.Add(._CMeli)
                End If

                ' Cshobe, Nshobe and Nbank are tested separately. Any mix of them can be present,
                ' and each adds only its own column.
                If (._Cshobe <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col775"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Cshobe", "Cshobe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Cshobe")
                    _objData._lstParameterValue.Add(._Cshobe)
                End If

                ' Date fields such as DtBargharari are passed on as the strings stored on the
                ' record. This method neither parses nor reformats them, so a non-empty string in
                ' any format is written.
                If (._DtBargharari <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col770"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("DtBargharari", "DtBargharari", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@DtBargharari")
                    _objData._lstParameterValue.Add(._DtBargharari)
                End If

                ' dtEjra follows the same text rule. "" or Nothing leaves Col769 out, and any
                ' other text is bound to @dtEjra as is.
                If (._dtEjra <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col769"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("dtEjra", "dtEjra", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@dtEjra")
                    _objData._lstParameterValue.Add(._dtEjra)
                End If

                ' DtBorn goes to Col754. Its value is the raw string from the record, with no
                ' conversion in this method.
                If (._DtBorn <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col754"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("DtBorn", "DtBorn", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@DtBorn")
                    _objData._lstParameterValue.Add(._DtBorn)
                End If

                ' The field and the parameter keep the lower-case spelling dtEstekhdam. The
                ' parameter name and the VALUES entry only need to agree with each other, which
                ' they do here.
                If (._dtEstekhdam <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col762"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("dtEstekhdam", "dtEstekhdam", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@dtEstekhdam")
                    _objData._lstParameterValue.Add(._dtEstekhdam)
                End If

                ' DtMadrak is text and is tested for emptiness. The separate numeric madrak field
                ' is tested against 0 further down.
                If (._DtMadrak <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col758"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("DtMadrak", "DtMadrak", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@DtMadrak")
                    _objData._lstParameterValue.Add(._DtMadrak)
                End If

                ' The whole field name is passed to _GetString_EncryptByPassPhrase, and the same
                ' name with @ is used for the parameter. That keeps both lists aligned on Col761.
                If (._TypeSandoughBazneshastegi <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col761"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("TypeSandoughBazneshastegi", "TypeSandoughBazneshastegi", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _objData._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If

                ' Family is passed through ClsGlobal._FixFarsi before it becomes the parameter
                ' value, but the emptiness test runs on the raw field. Name gets the same
                ' treatment further down. The other text fields are added unchanged.
                If (._Family <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col749"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Family", "Family", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Family")
                    ' Because _FixFarsi runs only here, on the value side, the column and VALUES
                    ' entry are already decided by the raw-field test above.
                    _objData._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If

                ' Isar is skipped at 0 unless _Update_Isar is _Yes, which is the only way to
                ' insert a 0 here. For example, Isar = 0 with the flag at _Yes adds Col760 with
                ' value 0, and Isar = 0 with any other flag value leaves it out. Isar = 3 is
                ' written whatever the flag says.
                If ._Isar <> 0 Or ._Update_Isar = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col760"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Isar", "Isar", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Isar")
                    _objData._lstParameterValue.Add(._Isar)
                End If

                ' Rank uses the same forcing rule as Isar, for Col1044. A Rank of 0 is inserted
                ' only when _Update_Rank is _Yes.
                If ._Rank <> 0 Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col1044"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Rank", "Rank", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Rank")
                    _objData._lstParameterValue.Add(._Rank)
                End If

                ' GradeRotbe follows the same rule for Col1043. Note that its column comes before
                ' Rank's Col1044 by number but after it in both lists.
                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col1043"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("GradeRotbe", "GradeRotbe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@GradeRotbe")
                    _objData._lstParameterValue.Add(._GradeRotbe)
                End If

                ' Jensiat is tested as text, so any non-empty string, including "0", is written to
                ' Col756.
                If (._Jensiat <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col756"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Jensiat", "Jensiat", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Jensiat")
                    _objData._lstParameterValue.Add(._Jensiat)
                End If

                ' kPosti is text, so leading zeros and any other characters reach Col779
                ' unchanged.
                If (._kPosti <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col779"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("kPosti", "kPosti", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@kPosti")
                    _objData._lstParameterValue.Add(._kPosti)
                End If

                ' madrak is numeric and zero-skipped, unlike the text fields DtMadrak and
                ' ReshteMadrak. A madrak of 0 leaves Col757 out.
                If (._madrak <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col757"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("madrak", "madrak", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@madrak")
                    _objData._lstParameterValue.Add(._madrak)
                End If

                ' mBargharariHoghogh is compared as a string, so an amount held as "0" still
                ' counts as a value and is written.
                If (._mBargharariHoghogh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col771"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("mBargharariHoghogh", "mBargharariHoghogh", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@mBargharariHoghogh")
                    _objData._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                ' Mob and Tel are independent text fields. Either can be present without the
                ' other.
                If (._Mob <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col778"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Mob", "Mob", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Mob")
                    _objData._lstParameterValue.Add(._Mob)
                End If

                ' Uses the same empty-text rule for Col768. MsBargharari and DtBargharari are
                ' tested separately.
                If (._MsBargharari <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col768"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("MsBargharari", "MsBargharari", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@MsBargharari")
                    _objData._lstParameterValue.Add(._MsBargharari)
                End If

                ' MSodor is text and goes to Col755. The numeric CodeMSodor_Calrorio further down
                ' has its own -1 rule and does not depend on this field.
                If (._MSodor <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col755"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("MSodor", "MSodor", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@MSodor")
                    _objData._lstParameterValue.Add(._MSodor)
                End If

                ' Name goes through _FixFarsi like Family. NFather, just below, does not, so the
                ' two name-like fields can be stored with different character handling.
                If (._Name <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col748"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Name", "Name", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Name")
                    _objData._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If

                ' Nbank is written as given to Col772 when it is not empty.
                If (._Nbank <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col772"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Nbank", "Nbank", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Nbank")
                    _objData._lstParameterValue.Add(._Nbank)
                End If

                ' NFather is added without _FixFarsi; only Family and Name are passed through it
                ' in this method.
                If (._NFather <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col750"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("NFather", "NFather", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@NFather")
                    _objData._lstParameterValue.Add(._NFather)
                End If

                ' Nshobe is text. The plain branch tests it the same way, so both branches include
                ' or omit Col774 alike.
                If (._Nshobe <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col774"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Nshobe", "Nshobe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Nshobe")
                    _objData._lstParameterValue.Add(._Nshobe)
                End If

                ' The column text here is "Co2128", and the plain branch uses the identical text.
                ' ID_TbPost is zero-skipped, while the separate text field Post has its own block.
                If (._ID_TbPost <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Co2128"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPost", "ID_TbPost", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_TbPost")
                    _objData._lstParameterValue.Add(._ID_TbPost)
                End If

                ' Post is text and goes to Col764 independently of ID_TbPost. A record can carry
                ' either one, both or neither.
                If (._Post <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col764"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Post", "Post", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Post")
                    _objData._lstParameterValue.Add(._Post)
                End If

                ' The Calrorio codes use -1, not 0, as "not set", so a code of 0 is written. A code of
                ' -1 is written only when _Update_CodePost_Calrorio is _Yes. For example,
                ' CodePost_Calrorio = 0 adds Col2115, while -1 with the flag not _Yes leaves it out.
                If ._CodePost_Calrorio <> -1 Or ._Update_CodePost_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2115"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodePost_Calrorio", "CodePost_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodePost_Calrorio")
                    _objData._lstParameterValue.Add(._CodePost_Calrorio)
                End If

                ' Same -1 rule as CodePost_Calrorio. A CodeDastgah_Calrorio of 0 is written, and -1 is
                ' written only with its update flag at _Yes.
                If ._CodeDastgah_Calrorio <> -1 Or ._Update_CodeDastgah_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2116"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodeDastgah_Calrorio", "CodeDastgah_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _objData._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If

                ' Same -1 rule. 0 is written to Col2117, and -1 only with
                ' _Update_CodeShahresatanMahalKhedmat_Calrorio at _Yes.
                If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Or ._Update_CodeShahresatanMahalKhedmat_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2117"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodeShahresatanMahalKhedmat_Calrorio", "CodeShahresatanMahalKhedmat_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _objData._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If

                ' Col2118 also follows the -1 rule. A code of 5 or 0 is written whatever the flag
                ' says. When _Update_CodeMSodor_Calrorio is _Yes, even -1 itself is stored.
                If ._CodeMSodor_Calrorio <> -1 Or ._Update_CodeMSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2118"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodeMSodor_Calrorio", "CodeMSodor_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If

                ' CodeMadrak_Calrorio follows the same -1 rule for Col2119. With the flag not
                ' _Yes, only -1 is left out.
                If ._CodeMadrak_Calrorio <> -1 Or ._Update_CodeMadrak_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2119"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodeMadrak_Calrorio", "CodeMadrak_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If

                ' CodeReshtehMadrak_Calrorio follows the same -1 rule for Col2120, which is the
                ' last of the consecutive Calrorio code columns.
                If ._CodeReshtehMadrak_Calrorio <> -1 Or ._Update_CodeReshtehMadrak_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2120"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("CodeReshtehMadrak_Calrorio", "CodeReshtehMadrak_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If

                ' Registered_Calrorio uses 0 as "not set", unlike the other Calrorio fields above, which
                ' use -1. So here a 0 needs _Update_Registered_Calrorio = _Yes to be written.
                If ._Registered_Calrorio <> 0 Or ._Update_Registered_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2306"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Registered_Calrorio", "Registered_Calrorio", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Registered_Calrorio")
                    _objData._lstParameterValue.Add(._Registered_Calrorio)
                End If

                ' Raste is text and goes to Col763 when it is not empty.
                If (._Raste <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col763"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Raste", "Raste", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Raste")
                    _objData._lstParameterValue.Add(._Raste)
                End If

                ' ReshteMadrak is text, tested separately from the numeric
                ' CodeReshtehMadrak_Calrorio above.
                If (._ReshteMadrak <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col759"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ReshteMadrak", "ReshteMadrak", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ReshteMadrak")
                    _objData._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' The record field is _Rotbe, but the name passed on and the parameter are
                ' RotbeShoghli. The parameter name only has to match between the VALUES entry and
                ' the name list, not the record field.
                If (._Rotbe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col765"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("RotbeShoghli", "RotbeShoghli", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@RotbeShoghli")
                    _objData._lstParameterValue.Add(._Rotbe)
                End If

                ' PerfectTalent is zero-skipped and goes to Col2131.
                If (._PerfectTalent <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2131"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("PerfectTalent", "PerfectTalent", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@PerfectTalent")
                    _objData._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Sabghe is zero-skipped for Col781. SabegheModiriat_TbH580 further down is a
                ' separate field with its own column.
                If (._Sabghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col781"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Sabghe", "Sabghe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Sabghe")
                    _objData._lstParameterValue.Add(._Sabghe)
                End If

                ' serialSh is text for Col753. The numeric Serial_TbH580 near the end uses a
                ' different rule.
                If (._serialSh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col753"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("serialSh", "serialSh", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@serialSh")
                    _objData._lstParameterValue.Add(._serialSh)
                End If

                ' ShHesab is text and is written as given.
                If (._ShHesab <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col773"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ShHesab", "ShHesab", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ShHesab")
                    _objData._lstParameterValue.Add(._ShHesab)
                End If

                ' ShMostakhdem is text and goes to Col780.
                If (._ShMostakhdem <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col780"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ShMostakhdem", "ShMostakhdem", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ShMostakhdem")
                    _objData._lstParameterValue.Add(._ShMostakhdem)
                End If

                ' ShSh is text for Col752, placed here after ShMostakhdem in both lists.
                If (._ShSh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col752"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ShSh", "ShSh", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ShSh")
                    _objData._lstParameterValue.Add(._ShSh)
                End If

                ' Tabaghe is zero-skipped. TabagheTashvighi further down is separate and follows
                ' the same rule.
                If (._Tabaghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col766"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Tabaghe", "Tabaghe", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Tabaghe")
                    _objData._lstParameterValue.Add(._Tabaghe)
                End If

                ' Tel is text and goes to Col777.
                If (._Tel <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col777"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Tel", "Tel", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Tel")
                    _objData._lstParameterValue.Add(._Tel)
                End If

                ' The field is _tedad, while the name passed on and the parameter are Tedad. It is
                ' tested as text, so "0" counts as a value and is written.
                If (._tedad <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col782"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Tedad", "Tedad", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Tedad")
                    _objData._lstParameterValue.Add(._tedad)
                End If

                ' Month and Day are zero-skipped independently. A record with Month 3 and Day 0
                ' writes Col783 alone, and Day 0 cannot be stored by this method.
                If (._Month <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col783"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Month", "Month", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Month")
                    _objData._lstParameterValue.Add(._Month)
                End If

                ' Day goes to Col784 only when it is not 0. Its block is independent of Month's.
                If (._Day <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col784"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Day", "Day", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Day")
                    _objData._lstParameterValue.Add(._Day)
                End If

                ' TypeEstekhdam is text for Col789.
                If (._TypeEstekhdam <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col789"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("TypeEstekhdam", "TypeEstekhdam", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@TypeEstekhdam")
                    _objData._lstParameterValue.Add(._TypeEstekhdam)
                End If

                ' The field is _MBorn, while the name passed on and the parameter are Mborn. The
                ' two spellings differ only in case.
                If (._MBorn <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col788"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Mborn", "Mborn", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Mborn")
                    _objData._lstParameterValue.Add(._MBorn)
                End If

                ' SeriHarf and SeriNumber are separate text fields, each with its own column,
                ' Col785 and Col786.
                If (._SeriHarf <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col785"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("SeriHarf", "SeriHarf", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@SeriHarf")
                    _objData._lstParameterValue.Add(._SeriHarf)
                End If

                ' SeriNumber is tested as text, so a value such as "007" keeps its leading zeros.
                If (._SeriNumber <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col786"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("SeriNumber", "SeriNumber", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@SeriNumber")
                    _objData._lstParameterValue.Add(._SeriNumber)
                End If

                ' SnDaftarKol is text for Col796.
                If (._SnDaftarKol <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col796"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("SnDaftarKol", "SnDaftarKol", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@SnDaftarKol")
                    _objData._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' The field is _SnForm, while the name passed on and the parameter are Sn_Form,
                ' with an underscore.
                If (._SnForm <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col790"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Sn_Form", "Sn_Form", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Sn_Form")
                    _objData._lstParameterValue.Add(._SnForm)
                End If

                ' The field is _DtForm, while the name passed on and the parameter are Dt_Form,
                ' with an underscore.
                If (._DtForm <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col791"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Dt_Form", "Dt_Form", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Dt_Form")
                    _objData._lstParameterValue.Add(._DtForm)
                End If

                ' GorohErfaghi is zero-skipped and goes to Col793.
                If (._GorohErfaghi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col793"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("GorohErfaghi", "GorohErfaghi", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@GorohErfaghi")
                    _objData._lstParameterValue.Add(._GorohErfaghi)
                End If

                ' GorohTashvighi goes to Col792, numbered before GorohErfaghi's Col793 but added
                ' after it.
                If (._GorohTashvighi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col792"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("GorohTashvighi", "GorohTashvighi", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@GorohTashvighi")
                    _objData._lstParameterValue.Add(._GorohTashvighi)
                End If

                ' TabagheTashvighi is zero-skipped and goes to Col794.
                If (._TabagheTashvighi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col794"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("TabagheTashvighi", "TabagheTashvighi", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@TabagheTashvighi")
                    _objData._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' Type_TbH580 is zero-skipped. A type of 0 leaves Col799 out of the INSERT.
                If ((._Type_TbH580 <> 0)) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col799"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Type_TbH580", "Type_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Type_TbH580")
                    _objData._lstParameterValue.Add(._Type_TbH580)
                End If

                ' An ID_TbPrs of 0 leaves Col746 out. Any other value is written, so a record
                ' meant to reference a person must carry a non-zero ID here.
                If ((._ID_TbPrs <> 0)) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col746"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_TbPrs")
                    _objData._lstParameterValue.Add(._ID_TbPrs)

                End If

                ' ID_Log_TbH580 is zero-skipped and goes to Col745.
                If (._ID_Log_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col745"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbH580", "ID_Log_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_Log_TbH580")
                    _objData._lstParameterValue.Add(._ID_Log_TbH580)

                End If

                ' Status_TbH580 is an enum whose _None member plays the part that 0 plays
                ' elsewhere. Any other member is written. _None is written only when
                ' _Update_Status_TbH580 is _Yes.
                If (Not ._Status_TbH580 = ClsGlobal._StateHokm._None) Or (._Update_Status_TbH580 = ClsGlobal._Updated._Yes) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col798"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Status_TbH580", "Status_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Status_TbH580")
                    ' CInt stores the enum's integer value in the parameter list rather than the
                    ' enum value itself.
                    _objData._lstParameterValue.Add(CInt(._Status_TbH580))

                End If

                ' User_Modified is text for Col797.
                If (._User_Modified <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col797"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("User_Modified", "User_Modified", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@User_Modified")
                    _objData._lstParameterValue.Add(._User_Modified)

                End If

                ' The registration date and time are kept as two separate text fields,
                ' DtRegister_TbH580 and TimeRegister_TbH580, each with its own emptiness test.
                If (._DtRegister_TbH580 <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col747"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("DtRegister_TbH580", "DtRegister_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@DtRegister_TbH580")
                    _objData._lstParameterValue.Add(._DtRegister_TbH580)

                End If

                ' TimeRegister_TbH580 goes to Col812. It can be written without the date and the
                ' date without it.
                If (._TimeRegister_TbH580 <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col812"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("TimeRegister_TbH580", "TimeRegister_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@TimeRegister_TbH580")
                    _objData._lstParameterValue.Add(._TimeRegister_TbH580)

                End If

                ' Sal, Mah and Roz Tajil are zero-skipped one by one. For example, Sal 2, Mah 0,
                ' Roz 15 writes Col819 and Col821 but not Col820.
                If (._Sal_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col819"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Sal_Tajil_TbH580", "Sal_Tajil_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Sal_Tajil_TbH580)

                End If

                If (._Mah_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col820"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Mah_Tajil_TbH580", "Mah_Tajil_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Mah_Tajil_TbH580)

                End If

                If (._Roz_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col821"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Roz_Tajil_TbH580", "Roz_Tajil_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Roz_Tajil_TbH580)

                End If

                ' The field is _SabegheModiriat_TbH580, while the name passed on and the parameter
                ' are Modiriat_TbH580.
                If (._SabegheModiriat_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col822"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Modiriat_TbH580", "Modiriat_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Modiriat_TbH580")
                    _objData._lstParameterValue.Add(._SabegheModiriat_TbH580)

                End If

                ' Ave_TbH580 is zero-skipped and goes to Col823.
                If (._Ave_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col823"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Ave_TbH580", "Ave_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Ave_TbH580")
                    _objData._lstParameterValue.Add(._Ave_TbH580)

                End If

                ' Hogh_TbH580 is zero-skipped and goes to Col824.
                If (._Hogh_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col824"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Hogh_TbH580", "Hogh_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Hogh_TbH580")
                    _objData._lstParameterValue.Add(._Hogh_TbH580)

                End If

                ' Unlike the other flags, this one is tested against _No, not _Yes. Any
                ' _Update_Serial_TbH580 value other than _No forces Col825 in. A Serial_TbH580 of
                ' 0 with the flag at _No is the only case that leaves it out.
                If (Not ._Serial_TbH580 = 0) Or (Not ._Update_Serial_TbH580 = ClsGlobal._Updated._No) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col825"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("Serial_TbH580", "Serial_TbH580", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@Serial_TbH580")
                    _objData._lstParameterValue.Add(._Serial_TbH580)

                End If

                ' ID_TbUser is the last field of this branch. This branch never adds Col744,
                ' whatever _Var_TypeDatabase is.
                If (._ID_TbUser <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col839"
                    _STRValue = _STRValue & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _objData._lstParameterName.Add("@ID_TbUser")
                    _objData._lstParameterValue.Add(._ID_TbUser)
                End If

            Else

                ' The plain branch visits the same fields in the same order, with the same skip
                ' rules, columns and parameter names. Each VALUES entry is the bare parameter
                ' name, for example Insert Into Tb69 ( Col776,Col767 ) Values ( @Address,@Bimeh).
                ' Like the first branch, its opening block assigns the lists instead of appending
                ' to them.
                If (._Adress <> String.Empty) Then
                    _First = True
                    _STRField = "Col776"
                    ' @Address is both the VALUES entry and the parameter name. The two spellings
                    ' must match for the value to bind to this column.
                    _STRValue = "@Address"
                    _objData._lstParameterName.Add("@Address")
                    _objData._lstParameterValue.Add(._Adress)
                End If

                ' The same comma pattern applies. With Adress empty, this block becomes the first
                ' entry and no leading comma is added.
                If (._Calculated_Parameter_TbH580 <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col936"
                    _STRValue = _STRValue & "@Calculated_Parameter_TbH580"
                    _objData._lstParameterName.Add("@Calculated_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Calculated_Parameter_TbH580)
                End If

                If (._Current_Parameter_TbH580 <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col937"
                    _STRValue = _STRValue & "@Current_Parameter_TbH580"
                    _objData._lstParameterName.Add("@Current_Parameter_TbH580")
                    _objData._lstParameterValue.Add(._Current_Parameter_TbH580)
                End If

                If (._Bimeh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col767"
                    _STRValue = _STRValue & "@Bimeh"
                    _objData._lstParameterName.Add("@Bimeh")
                    _objData._lstParameterValue.Add(._Bimeh)
                End If

                ' The same zero-skip applies as in the passphrase branch, so an ID_Mantaghe of 0
                ' is omitted from Col795 in both.
                If (._ID_Mantaghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col795"
                    _STRValue = _STRValue & "@ID_Mantaghe"
                    _objData._lstParameterName.Add("@ID_Mantaghe")
                    _objData._lstParameterValue.Add(._ID_Mantaghe)
                End If

                If (._ID_Mantaghe_Sodor <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2157"
                    _STRValue = _STRValue & "@ID_Mantaghe_Sodor"
                    _objData._lstParameterName.Add("@ID_Mantaghe_Sodor")
                    _objData._lstParameterValue.Add(._ID_Mantaghe_Sodor)
                End If

                If (._ChildNo <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col967"
                    _STRValue = _STRValue & "@ChildNo"
                    _objData._lstParameterName.Add("@ChildNo")
                    _objData._lstParameterValue.Add(._ChildNo)
                End If

                If (._ID_TbH580_Transfer <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col854"
                    _STRValue = _STRValue & "@ID_TbH580_Transfer"
                    _objData._lstParameterName.Add("@ID_TbH580_Transfer")
                    _objData._lstParameterValue.Add(._ID_TbH580_Transfer)
                End If

                ' For example, with CMeli and Name set and nothing else, the VALUES list ends as
                ' "@CMeli,@Name".
                If (._CMeli <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col751"
                    _STRValue = _STRValue & "@CMeli"
                    _objData._lstParameterName.Add("@CMeli")
                    _objData._lstParameterValue.Add(._CMeli)
                End If

                If (._Cshobe <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col775"
                    _STRValue = _STRValue & "@Cshobe"
                    _objData._lstParameterName.Add("@Cshobe")
                    _objData._lstParameterValue.Add(._Cshobe)
                End If

                If (._DtBargharari <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col770"
                    _STRValue = _STRValue & "@DtBargharari"
                    _objData._lstParameterName.Add("@DtBargharari")
                    _objData._lstParameterValue.Add(._DtBargharari)
                End If

                If (._dtEjra <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col769"
                    _STRValue = _STRValue & "@dtEjra"
                    _objData._lstParameterName.Add("@dtEjra")
                    _objData._lstParameterValue.Add(._dtEjra)
                End If

                If (._DtBorn <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col754"
                    _STRValue = _STRValue & "@DtBorn"
                    _objData._lstParameterName.Add("@DtBorn")
                    _objData._lstParameterValue.Add(._DtBorn)
                End If

                If (._dtEstekhdam <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col762"
                    _STRValue = _STRValue & "@dtEstekhdam"
                    _objData._lstParameterName.Add("@dtEstekhdam")
                    _objData._lstParameterValue.Add(._dtEstekhdam)
                End If

                If (._DtMadrak <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col758"
                    _STRValue = _STRValue & "@DtMadrak"
                    _objData._lstParameterName.Add("@DtMadrak")
                    _objData._lstParameterValue.Add(._DtMadrak)
                End If

                If (._TypeSandoughBazneshastegi <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col761"
                    _STRValue = _STRValue & "@TypeSandoughBazneshastegi"
                    _objData._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _objData._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If

                ' Here too, only the parameter value of Family goes through _FixFarsi. The VALUES
                ' entry is the fixed text @Family.
                If (._Family <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col749"
                    _STRValue = _STRValue & "@Family"
                    _objData._lstParameterName.Add("@Family")
                    _objData._lstParameterValue.Add(ClsGlobal._FixFarsi(._Family))
                End If

                ' The Isar forcing rule is repeated here. With the flag at _Yes and Isar 0, @Isar
                ' is bound to 0.
                If ._Isar <> 0 Or ._Update_Isar = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col760"
                    _STRValue = _STRValue & "@Isar"
                    _objData._lstParameterName.Add("@Isar")
                    _objData._lstParameterValue.Add(._Isar)
                End If

                If ._Rank <> 0 Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col1044"
                    _STRValue = _STRValue & "@Rank"
                    _objData._lstParameterName.Add("@Rank")
                    _objData._lstParameterValue.Add(._Rank)
                End If

                If ._GradeRotbe <> 0 Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col1043"
                    _STRValue = _STRValue & "@GradeRotbe"
                    _objData._lstParameterName.Add("@GradeRotbe")
                    _objData._lstParameterValue.Add(._GradeRotbe)
                End If

                If (._Jensiat <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col756"
                    _STRValue = _STRValue & "@Jensiat"
                    _objData._lstParameterName.Add("@Jensiat")
                    _objData._lstParameterValue.Add(._Jensiat)
                End If

                If (._kPosti <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col779"
                    _STRValue = _STRValue & "@kPosti"
                    _objData._lstParameterName.Add("@kPosti")
                    _objData._lstParameterValue.Add(._kPosti)
                End If

                ' madrak is zero-skipped here as well, keeping both branches' column sets the same
                ' for the same record.
                If (._madrak <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col757"
                    _STRValue = _STRValue & "@madrak"
                    _objData._lstParameterName.Add("@madrak")
                    _objData._lstParameterValue.Add(._madrak)
                End If

                If (._mBargharariHoghogh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col771"
                    _STRValue = _STRValue & "@mBargharariHoghogh"
                    _objData._lstParameterName.Add("@mBargharariHoghogh")
                    _objData._lstParameterValue.Add(._mBargharariHoghogh)
                End If

                If (._Mob <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col778"
                    _STRValue = _STRValue & "@Mob"
                    _objData._lstParameterName.Add("@Mob")
                    _objData._lstParameterValue.Add(._Mob)
                End If

                If (._MsBargharari <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col768"
                    _STRValue = _STRValue & "@MsBargharari"
                    _objData._lstParameterName.Add("@MsBargharari")
                    _objData._lstParameterValue.Add(._MsBargharari)
                End If

                If (._MSodor <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col755"
                    _STRValue = _STRValue & "@MSodor"
                    _objData._lstParameterName.Add("@MSodor")
                    _objData._lstParameterValue.Add(._MSodor)
                End If

                ' Name goes through _FixFarsi here as in the first branch.
                If (._Name <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col748"
                    _STRValue = _STRValue & "@Name"
                    _objData._lstParameterName.Add("@Name")
                    _objData._lstParameterValue.Add(ClsGlobal._FixFarsi(._Name))
                End If

                If (._Nbank <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col772"
                    _STRValue = _STRValue & "@Nbank"
                    _objData._lstParameterName.Add("@Nbank")
                    _objData._lstParameterValue.Add(._Nbank)
                End If

                If (._NFather <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col750"
                    _STRValue = _STRValue & "@NFather"
                    _objData._lstParameterName.Add("@NFather")
                    _objData._lstParameterValue.Add(._NFather)
                End If

                If (._Nshobe <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col774"
                    _STRValue = _STRValue & "@Nshobe"
                    _objData._lstParameterName.Add("@Nshobe")
                    _objData._lstParameterValue.Add(._Nshobe)
                End If

                ' The same "Co2128" column text appears here, matching the first branch.
                If (._ID_TbPost <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Co2128"
                    _STRValue = _STRValue & "@ID_TbPost"
                    _objData._lstParameterName.Add("@ID_TbPost")
                    _objData._lstParameterValue.Add(._ID_TbPost)
                End If

                If (._Post <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col764"
                    _STRValue = _STRValue & "@Post"
                    _objData._lstParameterName.Add("@Post")
                    _objData._lstParameterValue.Add(._Post)
                End If

                ' CodePost_Calrorio uses -1 as its unset value. A code of 0 is written, and -1 is
                ' written only when _Update_CodePost_Calrorio is _Yes.
                If ._CodePost_Calrorio <> -1 Or ._Update_CodePost_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2115"
                    _STRValue = _STRValue & "@CodePost_Calrorio"
                    _objData._lstParameterName.Add("@CodePost_Calrorio")
                    _objData._lstParameterValue.Add(._CodePost_Calrorio)
                End If

                ' CodeDastgah_Calrorio follows the same -1 rule for Col2116.
                If ._CodeDastgah_Calrorio <> -1 Or ._Update_CodeDastgah_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2116"
                    _STRValue = _STRValue & "@CodeDastgah_Calrorio"
                    _objData._lstParameterName.Add("@CodeDastgah_Calrorio")
                    _objData._lstParameterValue.Add(._CodeDastgah_Calrorio)
                End If

                ' CodeShahresatanMahalKhedmat_Calrorio follows the same -1 rule for Col2117.
                If ._CodeShahresatanMahalKhedmat_Calrorio <> -1 Or ._Update_CodeShahresatanMahalKhedmat_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2117"
                    _STRValue = _STRValue & "@CodeShahresatanMahalKhedmat_Calrorio"
                    _objData._lstParameterName.Add("@CodeShahresatanMahalKhedmat_Calrorio")
                    _objData._lstParameterValue.Add(._CodeShahresatanMahalKhedmat_Calrorio)
                End If

                ' CodeMSodor_Calrorio follows the same -1 rule for Col2118.
                If ._CodeMSodor_Calrorio <> -1 Or ._Update_CodeMSodor_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2118"
                    _STRValue = _STRValue & "@CodeMSodor_Calrorio"
                    _objData._lstParameterName.Add("@CodeMSodor_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMSodor_Calrorio)
                End If

                ' CodeMadrak_Calrorio follows the same -1 rule for Col2119.
                If ._CodeMadrak_Calrorio <> -1 Or ._Update_CodeMadrak_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2119"
                    _STRValue = _STRValue & "@CodeMadrak_Calrorio"
                    _objData._lstParameterName.Add("@CodeMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeMadrak_Calrorio)
                End If

                ' CodeReshtehMadrak_Calrorio follows the same -1 rule for Col2120.
                If ._CodeReshtehMadrak_Calrorio <> -1 Or ._Update_CodeReshtehMadrak_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2120"
                    _STRValue = _STRValue & "@CodeReshtehMadrak_Calrorio"
                    _objData._lstParameterName.Add("@CodeReshtehMadrak_Calrorio")
                    _objData._lstParameterValue.Add(._CodeReshtehMadrak_Calrorio)
                End If

                ' Registered_Calrorio uses 0 as its unset value, not -1. A 0 needs
                ' _Update_Registered_Calrorio = _Yes to be written, while -1 or 1 is written
                ' regardless.
                If ._Registered_Calrorio <> 0 Or ._Update_Registered_Calrorio = ClsGlobal._Updated._Yes Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2306"
                    _STRValue = _STRValue & "@Registered_Calrorio"
                    _objData._lstParameterName.Add("@Registered_Calrorio")
                    _objData._lstParameterValue.Add(._Registered_Calrorio)
                End If

                If (._Raste <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col763"
                    _STRValue = _STRValue & "@Raste"
                    _objData._lstParameterName.Add("@Raste")
                    _objData._lstParameterValue.Add(._Raste)
                End If

                If (._ReshteMadrak <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col759"
                    _STRValue = _STRValue & "@ReshteMadrak"
                    _objData._lstParameterName.Add("@ReshteMadrak")
                    _objData._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' The record field _Rotbe is bound through the parameter @RotbeShoghli, as in the
                ' first branch.
                If (._Rotbe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col765"
                    _STRValue = _STRValue & "@RotbeShoghli"
                    _objData._lstParameterName.Add("@RotbeShoghli")
                    _objData._lstParameterValue.Add(._Rotbe)
                End If

                If (._PerfectTalent <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col2131"
                    _STRValue = _STRValue & "@PerfectTalent"
                    _objData._lstParameterName.Add("@PerfectTalent")
                    _objData._lstParameterValue.Add(._PerfectTalent)
                End If

                If (._Sabghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col781"
                    _STRValue = _STRValue & "@Sabghe"
                    _objData._lstParameterName.Add("@Sabghe")
                    _objData._lstParameterValue.Add(._Sabghe)
                End If

                If (._serialSh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col753"
                    _STRValue = _STRValue & "@serialSh"
                    _objData._lstParameterName.Add("@serialSh")
                    _objData._lstParameterValue.Add(._serialSh)
                End If

                If (._ShHesab <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col773"
                    _STRValue = _STRValue & "@ShHesab"
                    _objData._lstParameterName.Add("@ShHesab")
                    _objData._lstParameterValue.Add(._ShHesab)
                End If

                If (._ShMostakhdem <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col780"
                    _STRValue = _STRValue & "@ShMostakhdem"
                    _objData._lstParameterName.Add("@ShMostakhdem")
                    _objData._lstParameterValue.Add(._ShMostakhdem)
                End If

                If (._ShSh <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col752"
                    _STRValue = _STRValue & "@ShSh"
                    _objData._lstParameterName.Add("@ShSh")
                    _objData._lstParameterValue.Add(._ShSh)
                End If

                If (._Tabaghe <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col766"
                    _STRValue = _STRValue & "@Tabaghe"
                    _objData._lstParameterName.Add("@Tabaghe")
                    _objData._lstParameterValue.Add(._Tabaghe)
                End If

                If (._Tel <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col777"
                    _STRValue = _STRValue & "@Tel"
                    _objData._lstParameterName.Add("@Tel")
                    _objData._lstParameterValue.Add(._Tel)
                End If

                ' _tedad is bound as @Tedad, and "0" counts as a value because the test is on
                ' text.
                If (._tedad <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col782"
                    _STRValue = _STRValue & "@Tedad"
                    _objData._lstParameterName.Add("@Tedad")
                    _objData._lstParameterValue.Add(._tedad)
                End If

                ' Month and Day are again zero-skipped independently of each other.
                If (._Month <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col783"
                    _STRValue = _STRValue & "@Month"
                    _objData._lstParameterName.Add("@Month")
                    _objData._lstParameterValue.Add(._Month)
                End If

                If (._Day <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col784"
                    _STRValue = _STRValue & "@Day"
                    _objData._lstParameterName.Add("@Day")
                    _objData._lstParameterValue.Add(._Day)
                End If

                If (._TypeEstekhdam <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col789"
                    _STRValue = _STRValue & "@TypeEstekhdam"
                    _objData._lstParameterName.Add("@TypeEstekhdam")
                    _objData._lstParameterValue.Add(._TypeEstekhdam)
                End If

                If (._MBorn <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col788"
                    _STRValue = _STRValue & "@Mborn"
                    _objData._lstParameterName.Add("@Mborn")
                    _objData._lstParameterValue.Add(._MBorn)
                End If

                If (._SeriHarf <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col785"
                    _STRValue = _STRValue & "@SeriHarf"
                    _objData._lstParameterName.Add("@SeriHarf")
                    _objData._lstParameterValue.Add(._SeriHarf)
                End If

                If (._SeriNumber <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col786"
                    _STRValue = _STRValue & "@SeriNumber"
                    _objData._lstParameterName.Add("@SeriNumber")
                    _objData._lstParameterValue.Add(._SeriNumber)
                End If

                If (._SnDaftarKol <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col796"
                    _STRValue = _STRValue & "@SnDaftarKol"
                    _objData._lstParameterName.Add("@SnDaftarKol")
                    _objData._lstParameterValue.Add(._SnDaftarKol)
                End If

                ' @Sn_Form and @Dt_Form keep the underscore spelling used in the first branch.
                If (._SnForm <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col790"
                    _STRValue = _STRValue & "@Sn_Form"
                    _objData._lstParameterName.Add("@Sn_Form")
                    _objData._lstParameterValue.Add(._SnForm)
                End If

                If (._DtForm <> String.Empty) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col791"
                    _STRValue = _STRValue & "@Dt_Form"
                    _objData._lstParameterName.Add("@Dt_Form")
                    _objData._lstParameterValue.Add(._DtForm)
                End If

                If (._GorohErfaghi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col793"
                    _STRValue = _STRValue & "@GorohErfaghi"
                    _objData._lstParameterName.Add("@GorohErfaghi")
                    _objData._lstParameterValue.Add(._GorohErfaghi)
                End If

                If (._GorohTashvighi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col792"
                    _STRValue = _STRValue & "@GorohTashvighi"
                    _objData._lstParameterName.Add("@GorohTashvighi")
                    _objData._lstParameterValue.Add(._GorohTashvighi)
                End If

                If (._TabagheTashvighi <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col794"
                    _STRValue = _STRValue & "@TabagheTashvighi"
                    _objData._lstParameterName.Add("@TabagheTashvighi")
                    _objData._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' Type_TbH580 is zero-skipped here too, for Col799.
                If ((._Type_TbH580 <> 0)) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col799"
                    _STRValue = _STRValue & "@Type_TbH580"
                    _objData._lstParameterName.Add("@Type_TbH580")
                    _objData._lstParameterValue.Add(._Type_TbH580)
                End If

                If ((._ID_TbPrs <> 0)) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col746"
                    _STRValue = _STRValue & "@ID_TbPrs"
                    _objData._lstParameterName.Add("@ID_TbPrs")
                    _objData._lstParameterValue.Add(._ID_TbPrs)

                End If

                If (._ID_Log_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col745"
                    _STRValue = _STRValue & "@ID_Log_TbH580"
                    _objData._lstParameterName.Add("@ID_Log_TbH580")
                    _objData._lstParameterValue.Add(._ID_Log_TbH580)

                End If

                ' The Status_TbH580 rule matches the first branch: _None is written only with
                ' _Update_Status_TbH580 at _Yes.
                If (Not ._Status_TbH580 = ClsGlobal._StateHokm._None) Or (._Update_Status_TbH580 = ClsGlobal._Updated._Yes) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col798"
                    _STRValue = _STRValue & "@Status_TbH580"
                    _objData._lstParameterName.Add("@Status_TbH580")
                    ' CInt binds the enum's integer value, the same value the first branch binds.
                    _objData._lstParameterValue.Add(CInt(._Status_TbH580))

                End If

                If (._User_Modified <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col797"
                    _STRValue = _STRValue & "@User_Modified"
                    _objData._lstParameterName.Add("@User_Modified")
                    _objData._lstParameterValue.Add(._User_Modified)

                End If

                If (._DtRegister_TbH580 <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col747"
                    _STRValue = _STRValue & "@DtRegister_TbH580"
                    _objData._lstParameterName.Add("@DtRegister_TbH580")
                    _objData._lstParameterValue.Add(._DtRegister_TbH580)

                End If

                If (._TimeRegister_TbH580 <> String.Empty) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col812"
                    _STRValue = _STRValue & "@TimeRegister_TbH580"
                    _objData._lstParameterName.Add("@TimeRegister_TbH580")
                    _objData._lstParameterValue.Add(._TimeRegister_TbH580)

                End If

                ' The Tajil year, month and day are skipped independently at 0, as in the first
                ' branch.
                If (._Sal_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col819"
                    _STRValue = _STRValue & "@Sal_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Sal_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Sal_Tajil_TbH580)

                End If

                If (._Mah_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col820"
                    _STRValue = _STRValue & "@Mah_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Mah_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Mah_Tajil_TbH580)

                End If

                If (._Roz_Tajil_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col821"
                    _STRValue = _STRValue & "@Roz_Tajil_TbH580"
                    _objData._lstParameterName.Add("@Roz_Tajil_TbH580")
                    _objData._lstParameterValue.Add(._Roz_Tajil_TbH580)

                End If

                ' _SabegheModiriat_TbH580 is bound through the parameter @Modiriat_TbH580.
                If (._SabegheModiriat_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col822"
                    _STRValue = _STRValue & "@Modiriat_TbH580"
                    _objData._lstParameterName.Add("@Modiriat_TbH580")
                    _objData._lstParameterValue.Add(._SabegheModiriat_TbH580)

                End If

                If (._Ave_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col823"
                    _STRValue = _STRValue & "@Ave_TbH580"
                    _objData._lstParameterName.Add("@Ave_TbH580")
                    _objData._lstParameterValue.Add(._Ave_TbH580)

                End If

                If (._Hogh_TbH580 <> 0) Then

                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col824"
                    _STRValue = _STRValue & "@Hogh_TbH580"
                    _objData._lstParameterName.Add("@Hogh_TbH580")
                    _objData._lstParameterValue.Add(._Hogh_TbH580)

                End If

                ' The Serial flag is tested against _No here too, so any other flag value forces
                ' Col825 in, even with Serial_TbH580 at 0.
                If (Not ._Serial_TbH580 = 0) Or (Not ._Update_Serial_TbH580 = ClsGlobal._Updated._No) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True

                    _STRField = _STRField & "Col825"
                    _STRValue = _STRValue & "@Serial_TbH580"
                    _objData._lstParameterName.Add("@Serial_TbH580")
                    _objData._lstParameterValue.Add(._Serial_TbH580)

                End If

                ' ID_TbUser is the last field shared by both branches. Only the Send case below
                ' can add a column after it.
                If (._ID_TbUser <> 0) Then
                    If (_First) Then
                        _STRField = _STRField & ","
                        _STRValue = _STRValue & ","
                    End If
                    _First = True
                    _STRField = _STRField & "Col839"
                    _STRValue = _STRValue & "@ID_TbUser"
                    _objData._lstParameterName.Add("@ID_TbUser")
                    _objData._lstParameterValue.Add(._ID_TbUser)
                End If

                ' Only in this branch, and only when the caller passes Send, can the record's own
                ' ID_TbH580 reach Col744. A None call never gets here with a Network or
                ' Local_SqlExperss current database.
                If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then

                    ' Even under Send, an ID_TbH580 of 0 is skipped. For example, Send with
                    ' ID_TbH580 = 57 adds Col744 as the last column, bound to 57.
                    If (._ID_TbH580 <> 0) Then
                        If (_First) Then
                            _STRField = _STRField & ","
                            _STRValue = _STRValue & ","
                        End If
                        _First = True
                        _STRField = _STRField & "Col744"
                        _STRValue = _STRValue & "@ID_TbH580"
                        _objData._lstParameterName.Add("@ID_TbH580")
                        _objData._lstParameterValue.Add(._ID_TbH580)
                    End If


                End If

            End If

        End With

        ' The prefix is set after both branches, so the statement opens with the same text
        ' whichever branch built the lists.
        _objData._StrSql = "Insert Into Tb69 ( "

        ' The lists are appended only if some column was added. For example, with only Bimeh and
        ' ID_TbUser set in the plain branch, _StrSql becomes "Insert Into Tb69 ( Col767,Col839 )
        ' Values ( @Bimeh,@ID_TbUser)". When _First is False, _StrSql stays at "Insert Into Tb69 (
        ' " and both parameter lists are empty.
        If _First Then
            With _objData
                ' The closing parenthesis follows the VALUES list directly with no space before
                ' it. The column list is closed with " ) Values ( " between the two lists.
                ._StrSql = ._StrSql & _STRField & " ) Values ( " & _STRValue & ")"
            End With
        End If

        ' _Var_TypeDatabase and _StrPath are passed on unchanged, including None and an empty
        ' path. Whatever Long _InsertData returns becomes this method's result.
        Return (_objData._InsertData(_Var_TypeDatabase, _StrPath))

    End Function

End Class
