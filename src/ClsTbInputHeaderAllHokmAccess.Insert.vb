' Builds and runs one parameterized INSERT into table Tb37 from a
' ClsTbInputHeaderAllHokmData.InfoTable record, writing only the fields that pass their presence
' tests. _Insert walks the record field by field and grows three things in step: a comma-separated
' column list, a matching list of value expressions, and the ClsDataBase object's parallel
' parameter name and value lists. The database selector picks the branch. For Network or
' Local_SqlExperss, each value expression comes from ClsGlobal._GetString_EncryptByPassPhrase and
' T-SQL that builds a time stamp from getdate() is put in front of the statement. Otherwise plain
' @name placeholders are used and the time stamp comes from the client clock. Both branches append
' Col1067 last, then hand the text to ClsDataBase._InsertData and return its Long result.
Partial Public Class ClsTbInputHeaderAllHokmAccess

    ''' <summary>
    ''' _info supplies the values. _Var_TypeDataBase and _StrPath are forwarded to _InsertData, and
    ''' a _Var_TypeDataBase left at None also lets ClsGlobal._Current_DataBase choose the branch
    ''' below. There is no Try block here, so anything thrown while building or inserting reaches
    ''' the caller.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbInputHeaderAllHokmData.InfoTable, _
                            Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
                            Optional _StrPath As String = "") As Long
        ' A new ClsDataBase is made for each call; it carries the SQL text in _StrSql and the name
        ' and value lists that the blocks below fill.
        Dim _DataBase As New ClsDataBase
        ' The statement starts as the INSERT head with an open column parenthesis. The column list
        ' and the VALUES part are appended only at the end, and in the Network/SqlExpress branch
        ' extra T-SQL is put in front of this text, not after it.
        _DataBase._StrSql = "Insert Into " & "Tb37" & " ( "
        ' Despite its name, _StrValues collects column names, for example "Col378,Col381". Its
        ' entries must stay in the same order as those of _StrParameter.
        Dim _StrValues As String = String.Empty
        ' _StrParameter holds the value expression for each column in _StrValues, position for
        ' position. If the two differ in count or order, values land in the wrong columns or the
        ' statement is rejected.
        Dim _StrParameter As String = String.Empty
        ' _OK records whether any column has been written yet, so a comma goes before every column
        ' except the first. Example: after DtEjra alone the lists read "Col378", and ID_TbPrs then
        ' adds ",Col381".
        Dim _OK As Boolean = False

        ' Inside this block every name with a leading dot is a member of _info.
        With _info

            ' The first branch runs only when the caller passes None and the global current
            ' database is Network or Local_SqlExperss. Any explicit selector, even Network itself,
            ' takes the Else branch with plain @ placeholders. VB And/Or evaluate both sides here,
            ' which only compares enum values.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                 ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' Text fields are tested as Not (x = String.Empty). VB string equality treats
                ' Nothing as equal to "", so a Nothing or empty DtEjra leaves Col378 out of the
                ' column list entirely.
                If Not ._DtEjra = String.Empty Then
                    ' The comma is added to both lists together, which keeps each column aligned
                    ' with its value expression.
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    ' _OK is set only after the comma check, so the first field written gets no
                    ' leading comma.
                    _OK = True

                    ' Each field maps to one fixed column, and DtEjra uses Col378 in both
                    ' branches. A change of column has to be made in both places.
                    _StrValues &= "Col" & "378"
                    ' In this branch the value expression is whatever text
                    ' ClsGlobal._GetString_EncryptByPassPhrase returns for the field name given
                    ' twice and the _Insert_Value mode. That text goes into the VALUES list
                    ' verbatim, while the raw value still travels separately as the @DtEjra
                    ' parameter added below.
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("DtEjra", "DtEjra", ClsGlobal._TypeItem._Insert_Value)

                    ' The name gets its @ prefix here. Names and values are added as a pair, so
                    ' both lists keep the same length and index i of each describes the same
                    ' parameter.
                    _DataBase._lstParameterName.Add("@" & "DtEjra")
                    ' The value is added as it is held in _info; this method does no conversion to
                    ' the column's type.
                    _DataBase._lstParameterValue.Add(._DtEjra)
                End If

                ' Non-text fields are compared with Nothing, which in VB means the default value
                ' of the field's type. If ID_TbPrs is numeric, a value of 0 counts as unset and
                ' Col381 is not written.
                If Not ._ID_TbPrs = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "381"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' Type_TbInputHeaderAllHokm is third in this branch but comes after GradeRotbe in
                ' the Else branch. Column order in an INSERT does not matter as long as each
                ' column and its placeholder are appended together, as each block here does.
                If Not ._Type_TbInputHeaderAllHokm = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2130"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Type_TbInputHeaderAllHokm", "Type_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Type_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                If Not ._Post = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "603"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Post", "Post", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Post")
                    _DataBase._lstParameterValue.Add(._Post)
                End If

                ' CodePost uses the Nothing test, so its default value is skipped, while Post just
                ' above uses the empty-text test.
                If Not ._CodePost = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1190"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("CodePost", "CodePost", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "CodePost")
                    _DataBase._lstParameterValue.Add(._CodePost)
                End If

                ' DtSodor and NoSodor are tested separately, so either one can be inserted without
                ' the other.
                If Not ._DtSodor = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1069"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("DtSodor", "DtSodor", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "DtSodor")
                    _DataBase._lstParameterValue.Add(._DtSodor)
                End If

                If Not ._NoSodor = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1070"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("NoSodor", "NoSodor", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "NoSodor")
                    _DataBase._lstParameterValue.Add(._NoSodor)
                End If

                If Not ._Madrak = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1073"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Madrak", "Madrak", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Madrak")
                    _DataBase._lstParameterValue.Add(._Madrak)
                End If

                If Not ._ReshteMadrak = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1074"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("ReshteMadrak", "ReshteMadrak", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "ReshteMadrak")
                    _DataBase._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' Fields with an _Update_ flag use Or. ReshteShoghli is written when it has text
                ' or when _Update_ReshteShoghli is _Yes, so the flag lets an empty value be stored
                ' on purpose. Example: ReshteShoghli = "" with the flag _Yes still adds Col1189
                ' and @ReshteShoghli with value "".
                If Not ._ReshteShoghli = String.Empty Or ._Update_ReshteShoghli = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1189"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("ReshteShoghli", "ReshteShoghli", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "ReshteShoghli")
                    _DataBase._lstParameterValue.Add(._ReshteShoghli)
                End If

                If Not ._StatusTaahol = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1191"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("StatusTaahol", "StatusTaahol", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "StatusTaahol")
                    _DataBase._lstParameterValue.Add(._StatusTaahol)
                End If

                ' The same Or rule applies to a field tested with Nothing: BandZ at its default
                ' value is still inserted into Col2165 when its update flag is _Yes.
                If Not ._BandZ_TbInputHeaderAllHokm = Nothing Or _
                    ._Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2165"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("BandZ_TbInputHeaderAllHokm", "BandZ_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "BandZ_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)
                End If

                ' Col2292 has no update flag, so this method never inserts an empty FlgCheck
                ' value.
                If Not ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2292"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm", "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                If Not ._Tabaghe = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "605"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Tabaghe", "Tabaghe", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Tabaghe")
                    _DataBase._lstParameterValue.Add(._Tabaghe)
                End If

                If Not ._RotbehShoghli = String.Empty Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "604"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("RotbehShoghli", "RotbehShoghli", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "RotbehShoghli")
                    _DataBase._lstParameterValue.Add(._RotbehShoghli)
                End If

                If Not ._PerfectTalent = String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2137"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("PerfectTalent", "PerfectTalent", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "PerfectTalent")
                    _DataBase._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Serial has no update flag either, so Col606 is written only when Serial has
                ' text.
                If Not ._Serial = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "606"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Serial", "Serial", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                ' Raste, TypeEstekhdam and TypeIsar follow the text-or-flag rule, with the
                ' condition split over two lines by the continuation character.
                If Not ._Raste_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "803"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Raste_TbInputHeaderAllHokm", "Raste_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Raste_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)
                End If

                If Not ._TypeEstekhdam_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "804"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("TypeEstekhdam_TbInputHeaderAllHokm", "TypeEstekhdam_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "TypeEstekhdam_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)
                End If

                If Not ._TypeIsar_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "805"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("TypeIsar_TbInputHeaderAllHokm", "TypeIsar_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "TypeIsar_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)
                End If

                ' The flag is spelled _Update_rotbeherfei_TbInputHeaderAllHokm here. VB member
                ' names are case-insensitive, so this lower-case spelling binds to the same member
                ' as any other casing.
                If Not ._RotbeHerfei_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "832"
                    ' The SQL parameter here is named RotbeHerfei, while the value comes from
                    ' _RotbeHerfei_TbInputHeaderAllHokm. The name given to the helper and the name
                    ' added to the list below must stay identical, whatever the record member is
                    ' called.
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("RotbeHerfei", "RotbeHerfei", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "RotbeHerfei")
                    _DataBase._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)
                End If

                ' Course is tested for text only, so an empty Course leaves Col963 out.
                If Not ._Course = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "963"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Course", "Course", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Course")
                    _DataBase._lstParameterValue.Add(._Course)
                End If

                ' GradeRotbe is tested against Nothing with no update flag, so its type's default
                ' value is never written.
                If Not ._GradeRotbe = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "962"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("GradeRotbe", "GradeRotbe", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "GradeRotbe")
                    _DataBase._lstParameterValue.Add(._GradeRotbe)
                End If

                ' ChildNo and the date-part fields below use And instead of Or, so they need both
                ' a non-default value and an _Update_ flag of _Yes. Example: a ChildNo such as 2
                ' with the flag unset is not inserted, and a default ChildNo with the flag _Yes is
                ' not inserted either.
                If Not ._ChildNo = Nothing And ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "965"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("ChildNo", "ChildNo", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "ChildNo")
                    _DataBase._lstParameterValue.Add(._ChildNo)
                End If

                ' YearGov, MonthGov and DayGov go to adjacent columns Col2487 to Col2489 and are
                ' tested independently, so any subset of the three can be written.
                If Not ._YearGov = Nothing And ._Update_YearGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2487"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("YearGov", "YearGov", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "YearGov")
                    _DataBase._lstParameterValue.Add(._YearGov)
                End If

                If Not ._MonthGov = Nothing And ._Update_MonthGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2488"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("MonthGov", "MonthGov", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "MonthGov")
                    _DataBase._lstParameterValue.Add(._MonthGov)
                End If

                If Not ._DayGov = Nothing And ._Update_DayGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2489"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("DayGov", "DayGov", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "DayGov")
                    _DataBase._lstParameterValue.Add(._DayGov)
                End If

                ' The Erfaghi parts use Col2490 to Col2492 and need both a value and their flag.
                If Not ._YearErfaghi = Nothing And ._Update_YearErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2490"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("YearErfaghi", "YearErfaghi", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "YearErfaghi")
                    _DataBase._lstParameterValue.Add(._YearErfaghi)
                End If

                If Not ._MonthErfaghi = Nothing And ._Update_MonthErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2491"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("MonthErfaghi", "MonthErfaghi", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "MonthErfaghi")
                    _DataBase._lstParameterValue.Add(._MonthErfaghi)
                End If

                If Not ._DayErfaghi = Nothing And ._Update_DayErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2492"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("DayErfaghi", "DayErfaghi", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "DayErfaghi")
                    _DataBase._lstParameterValue.Add(._DayErfaghi)
                End If

                ' The baz parts use Col2493 to Col2495, again requiring value and flag together.
                If Not ._Yearbaz = Nothing And ._Update_Yearbaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2493"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Yearbaz", "Yearbaz", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Yearbaz")
                    _DataBase._lstParameterValue.Add(._Yearbaz)
                End If

                If Not ._Monthbaz = Nothing And ._Update_Monthbaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2494"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Monthbaz", "Monthbaz", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Monthbaz")
                    _DataBase._lstParameterValue.Add(._Monthbaz)
                End If

                If Not ._Daybaz = Nothing And ._Update_Daybaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2495"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Daybaz", "Daybaz", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Daybaz")
                    _DataBase._lstParameterValue.Add(._Daybaz)
                End If

                ' Rank goes back to the text-or-flag rule, so an empty Rank is written into
                ' Col1058 when its flag is _Yes.
                If Not ._Rank = String.Empty Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1058"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Rank", "Rank", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "Rank")
                    _DataBase._lstParameterValue.Add(._Rank)
                End If

                ' EventCode is the last optional field; the fixed time-stamp column follows it.
                If Not ._EventCode = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1063"
                    _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("EventCode", "EventCode", ClsGlobal._TypeItem._Insert_Value)

                    _DataBase._lstParameterName.Add("@" & "EventCode")
                    _DataBase._lstParameterValue.Add(._EventCode)
                End If

                ' The time-stamp column is always added, so this comma is needed whenever an
                ' optional field was written. For a record where nothing passes its test, the
                ' comma is skipped and Col1067 becomes the only column.
                If _OK Then
                    _StrValues &= ","
                    _StrParameter &= ","
                End If
                ' From here on _OK is True on every path through this branch, so the column list
                ' is always closed at the end.
                _OK = True

                ' The prefix is built by prepending, so this assignment, added first, runs last of
                ' the four. It packs the server time into one number: year×10^14 + month×10^12 +
                ' day×10^10 + hour×10^8 + minute×10^6 + second×10^4 + milliseconds. The hour
                ' factor is CAST to bigint because 23 × 100000000 = 2,300,000,000, which exceeds
                ' the int range.
                _DataBase._StrSql = " set @strdate=year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)" & _DataBase._StrSql
                ' @strdate is nvarchar(max), so the packed number is stored as text. Example:
                ' minute 7, second 5 and millisecond 30 give 7,000,000 + 50,000 + 30, so the text
                ' ends in 07050030.
                _DataBase._StrSql = " declare @strdate  nvarchar(max);" & _DataBase._StrSql
                ' @date is read once from getdate(), so every DATEPART above sees the same
                ' instant. After all four prepends the text runs: declare @date, set @date,
                ' declare @strdate, set @strdate, then the INSERT.
                _DataBase._StrSql = " set @date=getdate()" & _DataBase._StrSql
                ' Prepended last, this declaration ends up at the very start, ahead of every use
                ' of @date.
                _DataBase._StrSql = " declare @date  datetime;" & _DataBase._StrSql

                ' Col1067 has no comma check of its own because the check above this block already
                ' placed its comma.
                _StrValues &= "Col" & "1067"
                ' Unlike the other columns, the helper is given StrDate as its second argument,
                ' and no entry is added to the parameter lists for this column. The only time
                ' value this branch provides is the @strdate variable set in the prefix.
                _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("DtTimeModified_TbInputHeaderAllHokm", "StrDate", ClsGlobal._TypeItem._Insert_Value)
            Else
                ' The Else branch applies the same field tests as above, but each value expression
                ' is just the @-prefixed parameter name. For the same record both branches choose
                ' the same columns; only the position of Type_TbInputHeaderAllHokm differs.
                If Not ._DtEjra = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "378"
                    ' The placeholder text and the name added below must match character for
                    ' character, since a named parameter is matched to its placeholder by that
                    ' name.
                    _StrParameter &= "@" & "DtEjra"

                    _DataBase._lstParameterName.Add("@" & "DtEjra")
                    _DataBase._lstParameterValue.Add(._DtEjra)
                End If

                If Not ._ID_TbPrs = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "381"
                    _StrParameter &= "@" & "ID_TbPrs"

                    _DataBase._lstParameterName.Add("@" & "ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If Not ._Post = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "603"
                    _StrParameter &= "@" & "Post"

                    _DataBase._lstParameterName.Add("@" & "Post")
                    _DataBase._lstParameterValue.Add(._Post)
                End If

                If Not ._CodePost = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1190"
                    _StrParameter &= "@" & "CodePost"

                    _DataBase._lstParameterName.Add("@" & "CodePost")
                    _DataBase._lstParameterValue.Add(._CodePost)
                End If

                If Not ._DtSodor = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1069"
                    _StrParameter &= "@" & "DtSodor"

                    _DataBase._lstParameterName.Add("@" & "DtSodor")
                    _DataBase._lstParameterValue.Add(._DtSodor)
                End If

                If Not ._NoSodor = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1070"
                    _StrParameter &= "@" & "NoSodor"

                    _DataBase._lstParameterName.Add("@" & "NoSodor")
                    _DataBase._lstParameterValue.Add(._NoSodor)
                End If

                If Not ._Madrak = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1073"
                    _StrParameter &= "@" & "Madrak"

                    _DataBase._lstParameterName.Add("@" & "Madrak")
                    _DataBase._lstParameterValue.Add(._Madrak)
                End If

                If Not ._ReshteMadrak = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1074"
                    _StrParameter &= "@" & "ReshteMadrak"

                    _DataBase._lstParameterName.Add("@" & "ReshteMadrak")
                    _DataBase._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' Here too the update flag lets an empty ReshteShoghli be written.
                If Not ._ReshteShoghli = String.Empty Or ._Update_ReshteShoghli = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1189"
                    _StrParameter &= "@" & "ReshteShoghli"

                    _DataBase._lstParameterName.Add("@" & "ReshteShoghli")
                    _DataBase._lstParameterValue.Add(._ReshteShoghli)
                End If

                If Not ._StatusTaahol = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1191"
                    _StrParameter &= "@" & "StatusTaahol"

                    _DataBase._lstParameterName.Add("@" & "StatusTaahol")
                    _DataBase._lstParameterValue.Add(._StatusTaahol)
                End If

                If Not ._BandZ_TbInputHeaderAllHokm = Nothing Or _
                    ._Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2165"
                    _StrParameter &= "@" & "BandZ_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "BandZ_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)
                End If

                ' In this branch the FlgCheck value goes in as a plain parameter; in the first
                ' branch it passes through the helper.
                If Not ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2292"
                    _StrParameter &= "@" & "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                If Not ._Tabaghe = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "605"
                    _StrParameter &= "@" & "Tabaghe"

                    _DataBase._lstParameterName.Add("@" & "Tabaghe")
                    _DataBase._lstParameterValue.Add(._Tabaghe)
                End If

                If Not ._RotbehShoghli = String.Empty Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "604"
                    _StrParameter &= "@" & "RotbehShoghli"

                    _DataBase._lstParameterName.Add("@" & "RotbehShoghli")
                    _DataBase._lstParameterValue.Add(._RotbehShoghli)
                End If

                If Not ._PerfectTalent = String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2137"
                    _StrParameter &= "@" & "PerfectTalent"

                    _DataBase._lstParameterName.Add("@" & "PerfectTalent")
                    _DataBase._lstParameterValue.Add(._PerfectTalent)
                End If

                If Not ._Serial = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "606"
                    _StrParameter &= "@" & "Serial"

                    _DataBase._lstParameterName.Add("@" & "Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                If Not ._Raste_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "803"
                    _StrParameter &= "@" & "Raste_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "Raste_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)
                End If

                If Not ._TypeEstekhdam_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "804"
                    _StrParameter &= "@" & "TypeEstekhdam_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "TypeEstekhdam_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)
                End If

                If Not ._TypeIsar_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "805"
                    _StrParameter &= "@" & "TypeIsar_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "TypeIsar_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)
                End If

                If Not ._RotbeHerfei_TbInputHeaderAllHokm = String.Empty Or _
                    ._Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "832"
                    ' The placeholder @RotbeHerfei carries the value of
                    ' _RotbeHerfei_TbInputHeaderAllHokm, the same naming used in the first branch.
                    _StrParameter &= "@" & "RotbeHerfei"

                    _DataBase._lstParameterName.Add("@" & "RotbeHerfei")
                    _DataBase._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)
                End If

                If Not ._Course = String.Empty Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "963"
                    _StrParameter &= "@" & "Course"

                    _DataBase._lstParameterName.Add("@" & "Course")
                    _DataBase._lstParameterValue.Add(._Course)
                End If

                If Not ._GradeRotbe = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "962"
                    _StrParameter &= "@" & "GradeRotbe"

                    _DataBase._lstParameterName.Add("@" & "GradeRotbe")
                    _DataBase._lstParameterValue.Add(._GradeRotbe)
                End If

                ' Type_TbInputHeaderAllHokm is appended after GradeRotbe here, so the column order
                ' differs from the first branch while the set of columns stays the same.
                If Not ._Type_TbInputHeaderAllHokm = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2130"
                    _StrParameter &= "@" & "Type_TbInputHeaderAllHokm"

                    _DataBase._lstParameterName.Add("@" & "Type_TbInputHeaderAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                ' The same And rule as in the first branch applies: value and flag are both
                ' required for ChildNo and each date part.
                If Not ._ChildNo = Nothing And ._Update_ChildNo = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "965"
                    _StrParameter &= "@" & "ChildNo"

                    _DataBase._lstParameterName.Add("@" & "ChildNo")
                    _DataBase._lstParameterValue.Add(._ChildNo)
                End If

                If Not ._YearGov = Nothing And ._Update_YearGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2487"
                    _StrParameter &= "@" & "YearGov"

                    _DataBase._lstParameterName.Add("@" & "YearGov")
                    _DataBase._lstParameterValue.Add(._YearGov)
                End If

                If Not ._MonthGov = Nothing And ._Update_MonthGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2488"
                    _StrParameter &= "@" & "MonthGov"

                    _DataBase._lstParameterName.Add("@" & "MonthGov")
                    _DataBase._lstParameterValue.Add(._MonthGov)
                End If

                If Not ._DayGov = Nothing And ._Update_DayGov = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2489"
                    _StrParameter &= "@" & "DayGov"

                    _DataBase._lstParameterName.Add("@" & "DayGov")
                    _DataBase._lstParameterValue.Add(._DayGov)
                End If

                If Not ._YearErfaghi = Nothing And ._Update_YearErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2490"
                    _StrParameter &= "@" & "YearErfaghi"

                    _DataBase._lstParameterName.Add("@" & "YearErfaghi")
                    _DataBase._lstParameterValue.Add(._YearErfaghi)
                End If

                If Not ._MonthErfaghi = Nothing And ._Update_MonthErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2491"
                    _StrParameter &= "@" & "MonthErfaghi"

                    _DataBase._lstParameterName.Add("@" & "MonthErfaghi")
                    _DataBase._lstParameterValue.Add(._MonthErfaghi)
                End If

                If Not ._DayErfaghi = Nothing And ._Update_DayErfaghi = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2492"
                    _StrParameter &= "@" & "DayErfaghi"

                    _DataBase._lstParameterName.Add("@" & "DayErfaghi")
                    _DataBase._lstParameterValue.Add(._DayErfaghi)
                End If

                If Not ._Yearbaz = Nothing And ._Update_Yearbaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2493"
                    _StrParameter &= "@" & "Yearbaz"

                    _DataBase._lstParameterName.Add("@" & "Yearbaz")
                    _DataBase._lstParameterValue.Add(._Yearbaz)
                End If

                If Not ._Monthbaz = Nothing And ._Update_Monthbaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2494"
                    _StrParameter &= "@" & "Monthbaz"

                    _DataBase._lstParameterName.Add("@" & "Monthbaz")
                    _DataBase._lstParameterValue.Add(._Monthbaz)
                End If

                If Not ._Daybaz = Nothing And ._Update_Daybaz = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "2495"
                    _StrParameter &= "@" & "Daybaz"

                    _DataBase._lstParameterName.Add("@" & "Daybaz")
                    _DataBase._lstParameterValue.Add(._Daybaz)
                End If

                If Not ._Rank = String.Empty Or ._Update_Rank = ClsGlobal._Updated._Yes Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1058"
                    _StrParameter &= "@" & "Rank"

                    _DataBase._lstParameterName.Add("@" & "Rank")
                    _DataBase._lstParameterValue.Add(._Rank)
                End If

                If Not ._EventCode = Nothing Then
                    If _OK Then
                        _StrValues &= ","
                        _StrParameter &= ","
                    End If
                    _OK = True

                    _StrValues &= "Col" & "1063"
                    _StrParameter &= "@" & "EventCode"

                    _DataBase._lstParameterName.Add("@" & "EventCode")
                    _DataBase._lstParameterValue.Add(._EventCode)
                End If

                ' As in the first branch, the comma before the fixed time column depends only on
                ' whether an optional field was written.
                If _OK Then
                    _StrValues &= ","
                    _StrParameter &= ","
                End If
                _OK = True

                _StrValues &= "Col" & "1067"
                ' Here the time stamp travels as an ordinary bound parameter instead of being
                ' computed by server-side T-SQL.
                _StrParameter &= "@" & "DtTimeModified_TbInputHeaderAllHokm"

                ' Unlike the first branch, a parameter entry is added for Col1067, so the name and
                ' value lists gain one more pair.
                _DataBase._lstParameterName.Add("@" & "DtTimeModified_TbInputHeaderAllHokm")
                ' Now is read once into _DtNow so every part comes from the same instant. Reading
                ' Now separately for each part could mix values across a second or minute
                ' boundary.
                Dim _DtNow As DateTime = Now
                ' This is the same packing as the server formula, computed in Long. The 10^14,
                ' 10^12 and 10^10 literals are already Long because they exceed Integer. The L
                ' suffix forces the hour term to Long, since 23 × 100000000 would overflow
                ' Integer, and the minute term tops out at 59,000,000, which fits. The value added
                ' is a Long, whereas the first branch's @strdate is text.
                _DataBase._lstParameterValue.Add(_DtNow.Year * 100000000000000 + _DtNow.Month * 1000000000000 + _DtNow.Day * 10000000000 + _DtNow.Hour * 100000000L + _DtNow.Minute * 1000000 + _DtNow.Second * 10000 + _DtNow.Millisecond)

            End If
        End With

        ' Both branches end by appending Col1067 and setting _OK, so this test is always true and
        ' the closing text is always added.
        If _OK Then
            ' This closes the column list and adds the VALUES list. Example with only DtEjra set
            ' in the Else branch: "Insert Into Tb37 ( Col378,Col1067 ) Values (
            ' @DtEjra,@DtTimeModified_TbInputHeaderAllHokm)".
            _DataBase._StrSql &= _StrValues & " ) Values ( " & _StrParameter & ")"
        End If

        ' IIf evaluates both value arguments and returns Object, which VB converts to the type
        ' _InsertData expects. When its condition holds, _Var_TypeDataBase is already None, so
        ' either arm passes the caller's selector. _StrPath and False are passed straight through,
        ' and _InsertData's Long result is returned as is.
        Return _DataBase._InsertData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                                         (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                          ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss), _
                                        ClsGlobal._TypeDataBase.None, _Var_TypeDataBase), _StrPath, False)
    End Function

End Class
