' Builds the column part of SELECT statements that read decree header rows under the Tb37 name,
' and gives a DataTable carrying that same name to hold the results. The shared _GetSqlCommand
' returns one of five list shapes chosen by _Selection: stored columns, raw or passed through a
' ClsGlobal helper; bare output names; a coalesce merge of two sources; or a Tb37_Main list whose
' event-dependent columns can switch to Tb37_other. The shapes share one set of output names:
' _Change reuses _None, and _LastHokm rewrites the _Header text by string replacement. _None and
' _LastHokm also read the shared ClsGlobal._Current_DataBase at call time, so the same call can
' return different text after that value changes. InfoTable is a separate plain holder for one
' header's values.
Imports System.Data.SqlServerCe
Imports Janus.Windows


''' <summary>
''' A DataTable that only takes the Tb37 name. Its columns come from whichever query fills it, built
''' from _GetSqlCommand.
''' </summary>
Public Class ClsTbInputHeaderAllHokmView
    Inherits DataTable

    ''' <summary>
    ''' Serves both as the table name and as the stem of every alias the query text refers to
    ''' (Tb37_Main, Tb37_other, Tb3774, Tb3775). Changing it changes the names callers must give
    ''' their sources.
    ''' </summary>
    Public Const _TablesName As String = "Tb37"

    ''' <summary>
    ''' The parameterless constructor adds no columns and no rows. Any columns the table shows come
    ''' from a later fill of a query built with _GetSqlCommand, and they carry that list's output
    ''' names, such as Code and DtEjra, not the stored ColNNN names.
    ''' </summary>
    Sub New()

        ' Naming is done by a separate public method. Calling _BuildTable again later only assigns
        ' the same constant name and leaves any columns and rows in place.
        _BuildTable()

    End Sub
    ''' <summary>
    ''' Chooses the column list _GetSqlCommand builds. _None and _Change give the same stored-column
    ''' list. _Header gives bare output names, _First merges two sources with coalesce, and
    ''' _LastHokm prefixes the names with Tb37_Main and adds event-dependent columns on the server
    ''' types.
    ''' </summary>
    Public Enum _Selection

        ''' <summary>
        ''' Default for both the optional parameter of _GetSqlCommand and InfoTable._selection, so a
        ''' call with no argument yields the stored-column list read through the Tb37 alias.
        ''' </summary>
        _None
        ''' <summary>
        ''' Also the template that _LastHokm prefixes and rewrites, so this member is needed even by
        ''' callers that never ask for the bare list.
        ''' </summary>
        _Header
        ''' <summary>
        ''' Needs Tb37_Main in the caller's FROM clause on every database type, and Tb37_other as
        ''' well on Network and Local_SqlExperss, because only there do the swapped subqueries read
        ''' it.
        ''' </summary>
        _LastHokm
        ''' <summary>
        ''' Reads Tb3774 and Tb3775 by output names such as Code and DtEjra, not by stored ColNNN
        ''' columns. Both sources must therefore already expose those names, as a list from _None
        ''' does.
        ''' </summary>
        _First
        ''' <summary>
        ''' Has no list of its own. Its Case returns the _None text directly.
        ''' </summary>
        _Change

    End Enum
    ''' <summary>
    ''' Sets only the table name; no columns are defined here. The constructor calls it, so every
    ''' new instance is named Tb37.
    ''' </summary>
    Public Sub _BuildTable()


        ' TableName is the only property set here. No primary key, constraints or column types are
        ' declared, so the table takes whatever columns and types a fill supplies.
        Me.TableName = _TablesName

    End Sub
    ''' <summary>
    ''' Holds one decree header's values as public fields with no logic. Each _Update_ flag starts
    ''' at _No except _Update_Rank, which has no initializer and starts at the zero value of
    ''' ClsGlobal._Updated. _StartDate also has no initializer and starts as Nothing rather than "".
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' The holder and the query lists do not match one for one. _Post, _RotbehShoghli,
        ''' _Tabaghe, _EndDate and _StartDate have no column in any list here, and Madrak,
        ''' ReshteMadrak, ReshteShoghli, StatusTaahol and CodePost have no field. Code that copies
        ''' between a row and this holder must handle those names separately.
        ''' </summary>
        Public _DtEjra As String = ""
        Public _Code As Long = 0
        Public _Post As String = ""
        Public _RotbehShoghli As String = ""
        Public _Tabaghe As String = ""
        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputHeaderAllHokm As Long = 0
        Public _Serial As String = ""
        ''' <summary>
        ''' Its default, _None, is the same value _GetSqlCommand assumes when it is called with no
        ''' argument.
        ''' </summary>
        Public _selection As ClsTbInputHeaderAllHokmView._Selection = ClsTbInputHeaderAllHokmView._Selection._None
        ''' <summary>
        ''' The lists call this value RotbeHerfei, with no suffix. The three fields below do match
        ''' their output names once the leading underscore is dropped, so a mapping by name has to
        ''' special-case this one.
        ''' </summary>
        Public _RotbeHerfei_TbInputHeaderAllHokm As Long = 0
        ''' <summary>
        ''' _Raste_, _TypeEstekhdam_ and _TypeIsar_TbInputHeaderAllHokm are Integer, while every
        ''' other numeric field is Long. Assigning a Long to one of these three is a narrowing
        ''' conversion that overflows above Integer.MaxValue.
        ''' </summary>
        Public _Raste_TbInputHeaderAllHokm As Integer = 0
        Public _TypeEstekhdam_TbInputHeaderAllHokm As Integer = 0
        Public _TypeIsar_TbInputHeaderAllHokm As Integer = 0
        Public _GradeRotbe As Long = 0
        ''' <summary>
        ''' Six values have an _Update_ flag beside them: GradeRotbe, Course, ChildNo, Rank, DtSodor
        ''' and NoSodor. Serial, EventCode, DtEjra and the remaining fields have none.
        ''' </summary>
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Course As Long = 0
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _ChildNo As Long = 0
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Rank As Long = 0
        Public _Update_Rank As ClsGlobal._Updated
        Public _EventCode As Long = 0
        Public _DtSodor As String = ""
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _NoSodor As String = ""
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _EndDate As String = ""
        ''' <summary>
        ''' Held as a Long, while _DtEjra, _DtSodor and _EndDate are strings, so this stamp and the
        ''' date fields cannot be assigned to each other without conversion.
        ''' </summary>
        Public _DtTimeModified_TbInputHeaderAllHokm As Long = 0
        Public _StartDate As String
    End Class
    ''' <summary>
    ''' Returns only the comma-separated column list of a SELECT, never the SELECT keyword or a FROM
    ''' clause. The caller supplies the sources under the aliases this text uses. _None and _Change
    ''' use Tb37, _First uses Tb3774 and Tb3775, and _LastHokm uses Tb37_Main and, on the server
    ''' types, Tb37_other. The default _None reads the stored Tb37 columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal _Var_Selection As _Selection = _Selection._None) As String

        ' Plain concatenation into a local string. The function keeps no state between calls, so
        ' repeated calls with the same selection and database type give identical text.
        Dim _Str As String = String.Empty

        ' The branches are independent except for two self-calls: _LastHokm calls back with
        ' _Header and _Change with _None. Neither of those targets calls back, so the recursion is
        ' at most one level deep.
        Select Case _Var_Selection

            ' Bare output names, with no table prefix and no spaces, and no comma after the last
            ' one. _LastHokm builds its list from this text, so a name added here is added there
            ' too. A name that has a swap in _LastHokm must stay followed by a comma to be
            ' matched, except CodePost, which must stay last.
            Case _Selection._Header


                ' Code comes first. In _LastHokm it gets its prefix from the leading Tb37_Main.
                ' text rather than from a comma replacement, and whatever name sits first here
                ' gets its prefix that way.
                _Str &= "Code,"
                _Str &= "DtEjra,"
                ' _First repeats this list by hand rather than deriving it. A name added or moved
                ' here must be added or moved in the _First coalesce list too, or the merged
                ' result carries different columns or a different order.
                _Str &= "Serial,"

                _Str &= "ID_TbInputHeaderAllHokm,"
                _Str &= "ID_TbPrs,"
                _Str &= "RotbeHerfei,"
                _Str &= "Raste_TbInputHeaderAllHokm,"
                _Str &= "TypeEstekhdam_TbInputHeaderAllHokm,"
                _Str &= "TypeIsar_TbInputHeaderAllHokm,"
                _Str &= "Course,"
                _Str &= "GradeRotbe,"
                _Str &= "ChildNo,"
                _Str &= "Rank,"
                ' _LastHokm's subqueries test Tb37_Main.EventCode on the source alias, not this
                ' output column. The output EventCode is itself swapped on the server types.
                _Str &= "EventCode,"
                ' This name and the Raste, TypeEstekhdam and TypeIsar names keep the
                ' _TbInputHeaderAllHokm suffix, while the other names here are bare. The suffix is
                ' part of the column name callers read.
                _Str &= "DtTimeModified_TbInputHeaderAllHokm,"
                _Str &= "DtSodor,"

                _Str &= "NoSodor,"
                _Str &= "Madrak,"
                _Str &= "ReshteMadrak,"
                _Str &= "ReshteShoghli,"
                _Str &= "StatusTaahol,"
                ' With no comma after CodePost, the prefixed _LastHokm text ends in exactly
                ' Tb37_Main.CodePost, which is the string the final swap searches for.
                _Str &= "CodePost"

            Case _Selection._None
                ' On the two server types, each stored column goes through
                ' ClsGlobal._GetString_DecryptByPassPhrase along with its output name. Other
                ' database types read the raw columns under the same names. Both branches must
                ' yield the names listed in _Header, in the same order.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                    ' Every helper call in this branch passes the same trailing arguments,
                    ' starting with _Select_Condition; only the source column and the output name
                    ' vary. A column added here should follow that pattern, with its own ColNNN
                    ' and the name used in _Header.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col383", "Code", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col378", "DtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col606", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","

                    ' Col382 is the only column read without the helper on the server types. It
                    ' comes out as ID_TbInputHeaderAllHokm in both branches.
                    _Str &= _TablesName & ".Col382 as ID_TbInputHeaderAllHokm,"
                    ' Col381 comes out as ID_TbPrs. Each number-to-name pairing must match the raw
                    ' branch below, or one output name would read a different stored column
                    ' depending on the database type.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col832", "RotbeHerfei", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col803", "Raste_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col804", "TypeEstekhdam_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col805", "TypeIsar_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col963", "Course", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col962", "GradeRotbe", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col965", "ChildNo", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1058", "Rank", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    ' On these same server types, _LastHokm compares Tb37_Main.EventCode with
                    ' numbers, so whatever a caller's Tb37_Main source exposes as EventCode is
                    ' compared numerically there.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1063", "EventCode", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1067", "DtTimeModified_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1069", "DtSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","

                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1070", "NoSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1073", "Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1074", "ReshteMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    ' Col1189, Col1191 and Col1190 come out as ReshteShoghli, StatusTaahol and
                    ' CodePost, so the stored numbers do not follow output order. Course (Col963)
                    ' likewise comes before GradeRotbe (Col962). Pairings have to be copied by
                    ' name, not inferred from sequence.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1189", "ReshteShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1191", "StatusTaahol", ClsGlobal._TypeItem._Select_Condition, False, "", False) & ","
                    ' The only helper call without a trailing comma, because CodePost ends the
                    ' list, as it does in _Header.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1190", "CodePost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Else


                    ' Same output names and order as the server branch above, read straight from
                    ' the stored columns.
                    _Str &= _TablesName & ".Col383 as Code,"
                    ' Each entry in this branch is just Tb37.ColNNN, then as and the output name.
                    ' The source behind the Tb37 alias must have the stored ColNNN columns, unlike
                    ' the sources for _First and _LastHokm, which are read by output name.
                    _Str &= _TablesName & ".Col378 as DtEjra,"
                    _Str &= _TablesName & ".Col606 as Serial,"

                    _Str &= _TablesName & ".Col382 as ID_TbInputHeaderAllHokm,"
                    _Str &= _TablesName & ".Col381 as ID_TbPrs,"
                    _Str &= _TablesName & ".Col832 as RotbeHerfei,"
                    _Str &= _TablesName & ".Col803 as Raste_TbInputHeaderAllHokm,"
                    _Str &= _TablesName & ".Col804 as TypeEstekhdam_TbInputHeaderAllHokm,"
                    _Str &= _TablesName & ".Col805 as TypeIsar_TbInputHeaderAllHokm,"

                    _Str &= _TablesName & ".Col963 as Course,"

                    _Str &= _TablesName & ".Col962 as GradeRotbe,"
                    _Str &= _TablesName & ".Col965 as ChildNo,"
                    _Str &= _TablesName & ".Col1058 as Rank,"
                    _Str &= _TablesName & ".Col1063 as EventCode,"
                    _Str &= _TablesName & ".Col1067 as DtTimeModified_TbInputHeaderAllHokm,"
                    _Str &= _TablesName & ".Col1069 as DtSodor,"
                    _Str &= _TablesName & ".Col1070 as NoSodor,"
                    _Str &= _TablesName & ".Col1073 as Madrak,"
                    _Str &= _TablesName & ".Col1074 as ReshteMadrak,"
                    _Str &= _TablesName & ".Col1189 as ReshteShoghli,"
                    _Str &= _TablesName & ".Col1191 as StatusTaahol,"
                    ' No trailing comma, so whatever the caller appends after the list (a FROM
                    ' clause, for instance) follows the last column directly, in both branches
                    ' alike.
                    _Str &= _TablesName & ".Col1190 as CodePost"

                End If
            ' Each entry here starts with a space before coalesce, so this list begins with a
            ' space, unlike the other shapes.
            Case _Selection._First

                ' The numbers are appended as text, not added: "Tb37" & 74 gives the alias Tb3774
                ' and "Tb37" & 75 gives Tb3775. The caller's FROM clause must name its two sources
                ' by exactly those aliases. Each coalesce takes the Tb3774 value and falls back to
                ' Tb3775 only where that value is NULL, so the first decree's own values win over
                ' the defaults column by column.
                _Str = " coalesce( " & _TablesName & 74 & ".Code,"
                ' Example: if Tb3774.Code is NULL and Tb3775.Code is 5, the output Code is 5. If
                ' Tb3774.Code is 0, the output is 0, because coalesce skips only NULL, not zero or
                ' empty values.
                _Str &= _TablesName & 75 & ".Code ) as Code,"
                ' Each pair of lines forms one item. The first opens coalesce with the Tb3774
                ' column and a comma; the second closes it with the Tb3775 column, the alias and
                ' the list comma. An edit to only one line of a pair leaves an unbalanced
                ' parenthesis.
                _Str &= " coalesce( " & _TablesName & 74 & ".DtEjra,"
                _Str &= _TablesName & 75 & ".DtEjra ) as DtEjra,"
                _Str &= " coalesce( " & _TablesName & 74 & ".Serial,"
                _Str &= _TablesName & 75 & ".Serial ) as Serial,"


                ' ID_TbInputHeaderAllHokm is merged like every other column. Wherever Tb3774's ID
                ' is NULL, the output row carries Tb3775's ID beside any non-NULL Tb3774 values in
                ' other columns.
                _Str &= " coalesce( " & _TablesName & 74 & ".ID_TbInputHeaderAllHokm,"

                _Str &= _TablesName & 75 & ".ID_TbInputHeaderAllHokm ) as ID_TbInputHeaderAllHokm,"
                _Str &= " coalesce( " & _TablesName & 74 & ".ID_TbPrs,"

                _Str &= _TablesName & 75 & ".ID_TbPrs ) as ID_TbPrs,"
                _Str &= " coalesce( " & _TablesName & 74 & ".RotbeHerfei,"

                _Str &= _TablesName & 75 & ".RotbeHerfei ) as RotbeHerfei,"
                _Str &= " coalesce( " & _TablesName & 74 & ".Raste_TbInputHeaderAllHokm,"

                _Str &= _TablesName & 75 & ".Raste_TbInputHeaderAllHokm ) as Raste_TbInputHeaderAllHokm,"
                _Str &= " coalesce( " & _TablesName & 74 & ".TypeEstekhdam_TbInputHeaderAllHokm,"

                _Str &= _TablesName & 75 & ".TypeEstekhdam_TbInputHeaderAllHokm ) as TypeEstekhdam_TbInputHeaderAllHokm,"
                _Str &= " coalesce( " & _TablesName & 74 & ".TypeIsar_TbInputHeaderAllHokm,"

                _Str &= _TablesName & 75 & ".TypeIsar_TbInputHeaderAllHokm ) as TypeIsar_TbInputHeaderAllHokm,"
                _Str &= " coalesce( " & _TablesName & 74 & ".Course,"

                _Str &= _TablesName & 75 & ".Course ) as Course,"

                _Str &= " coalesce( " & _TablesName & 74 & ".GradeRotbe,"
                _Str &= _TablesName & 75 & ".GradeRotbe ) as GradeRotbe,"


                _Str &= " coalesce( " & _TablesName & 74 & ".ChildNo,"
                _Str &= _TablesName & 75 & ".ChildNo ) as ChildNo,"

                _Str &= " coalesce( " & _TablesName & 74 & ".Rank,"
                _Str &= _TablesName & 75 & ".Rank ) as Rank,"

                ' EventCode merges column by column too. A NULL Tb3774.EventCode takes the Tb3775
                ' value even when Tb3774's other columns are present, so the event code and the
                ' rest of the row can come from different sources.
                _Str &= " coalesce( " & _TablesName & 74 & ".EventCode,"
                _Str &= _TablesName & 75 & ".EventCode ) as EventCode,"

                _Str &= " coalesce( " & _TablesName & 74 & ".DtTimeModified_TbInputHeaderAllHokm,"
                _Str &= _TablesName & 75 & ".DtTimeModified_TbInputHeaderAllHokm ) as DtTimeModified_TbInputHeaderAllHokm,"

                _Str &= " coalesce( " & _TablesName & 74 & ".DtSodor,"
                _Str &= _TablesName & 75 & ".DtSodor ) as DtSodor,"

                _Str &= " coalesce( " & _TablesName & 74 & ".NoSodor,"
                _Str &= _TablesName & 75 & ".NoSodor ) as NoSodor,"

                _Str &= " coalesce( " & _TablesName & 74 & ".Madrak,"
                _Str &= _TablesName & 75 & ".Madrak ) as Madrak,"

                _Str &= " coalesce( " & _TablesName & 74 & ".ReshteMadrak,"
                _Str &= _TablesName & 75 & ".ReshteMadrak ) as ReshteMadrak,"

                _Str &= " coalesce( " & _TablesName & 74 & ".ReshteShoghli,"
                _Str &= _TablesName & 75 & ".ReshteShoghli ) as ReshteShoghli,"

                _Str &= " coalesce( " & _TablesName & 74 & ".StatusTaahol,"
                _Str &= _TablesName & 75 & ".StatusTaahol ) as StatusTaahol,"

                _Str &= " coalesce( " & _TablesName & 74 & ".CodePost,"
                ' The final pair has no trailing comma, so this list ends with as CodePost, like
                ' the other shapes.
                _Str &= _TablesName & 75 & ".CodePost ) as CodePost"

            ' Count check: _Header gives 22 names joined by 21 commas. Each comma becomes a comma
            ' plus Tb37_Main., and the leading Tb37_Main. covers the first name, which gives 22
            ' prefixed names.
            Case _Selection._LastHokm
                ' Prefixes every name in the _Header list with the Tb37_Main alias. For example,
                ' "Code,DtEjra,Serial" becomes "Tb37_Main.Code,Tb37_Main.DtEjra,Tb37_Main.Serial".
                ' This depends on the _Header entries having no spaces around the commas. Trim
                ' only strips the ends, so a space after a comma would land between the alias dot
                ' and the column name.
                _Str = _TablesName & "_Main." & _GetSqlCommand(_Selection._Header).Trim.Replace(",", "," & _TablesName & "_Main.")
                ' Only Network and Local_SqlExperss get the event-dependent subqueries. Local and
                ' every other database type keep the plain Tb37_Main column for every field. The
                ' outer check excludes Local, and the inner one narrows the rest to the two server
                ' types.
                If ClsGlobal._Current_DataBase <> ClsGlobal._TypeDataBase.Local Then
                    ' Inside this block, ten names are swapped in turn: Serial, EventCode, DtEjra,
                    ' DtSodor, NoSodor, Madrak, ReshteMadrak, ReshteShoghli, StatusTaahol and
                    ' CodePost. Each subquery has no FROM of its own and reads Tb37_Main and
                    ' Tb37_other from the caller's query, so both aliases must be in that FROM
                    ' clause on these types.
                    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                        ' Each swap replaces one prefixed column with a scalar subquery made of
                        ' two FROM-less selects. The first returns the Tb37_Main value when
                        ' Tb37_Main.EventCode is none of the seven listed event types. The second
                        ' returns the Tb37_other value when it is one of them. The two conditions
                        ' are exact complements, so at most one branch yields a row and the union
                        ' yields one value. When Tb37_Main.EventCode is NULL, neither condition is
                        ' true and the column comes out NULL. The search text includes the
                        ' trailing comma, except for CodePost, which is last and has none. The
                        ' inserted text mentions Tb37_Main.EventCode only before "<>" or "=". It
                        ' ends with "as <name>," (or "as CodePost"), so later Replace calls
                        ' never match inside text inserted earlier, and the order of the swaps
                        ' does not matter. Only CodePost and the names followed by a comma in the prefixed list are
                        ' swapped. Code, both IDs, RotbeHerfei, Raste, TypeEstekhdam, TypeIsar,
                        ' Course, GradeRotbe, ChildNo, Rank and DtTimeModified are never swapped
                        ' and always come from Tb37_Main.
                        _Str = _Str.Replace(_TablesName & "_Main.Serial,", _
                                            "   ( Select " & _TablesName & "_Main.Serial " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.Serial " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as Serial,")


                        ' EventCode is swapped under the same test as the other columns. That way
                        ' the reported event comes from the same row as the swapped Serial,
                        ' DtEjra, DtSodor and NoSodor values.
                        _Str = _Str.Replace(_TablesName & "_Main.EventCode,", _
                                            "   ( Select " & _TablesName & "_Main.EventCode " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.EventCode " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as EventCode,")

                        ' Worked trace: if Tb37_Main.EventCode equals _Kashf_Hoghogh_Jadid, the
                        ' third <> test fails, so the first select yields no row. The third = test
                        ' holds, so DtEjra comes from Tb37_other.DtEjra. For any other non-NULL
                        ' code, it comes from Tb37_Main.DtEjra.
                        _Str = _Str.Replace(_TablesName & "_Main.DtEjra,", _
                                            "   ( Select " & _TablesName & "_Main.DtEjra " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.DtEjra " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as DtEjra,")

                        ' The enum members are joined with &, which in Visual Basic turns each one
                        ' into its numeric value. The SQL therefore compares EventCode with
                        ' numbers, and renumbering ClsGlobal._TypeEventOfHokm changes the
                        ' generated text.
                        _Str = _Str.Replace(_TablesName & "_Main.DtSodor,", _
                                            "   ( Select " & _TablesName & "_Main.DtSodor " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.DtSodor " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as DtSodor,")

                        ' The seven event members appear in the same order in every swap: once
                        ' with <> joined by and, and once with = joined by or. Adding an eighth
                        ' means editing both halves in all ten swaps, or the halves stop being
                        ' complements.
                        _Str = _Str.Replace(_TablesName & "_Main.NoSodor,", _
                                            "   ( Select " & _TablesName & "_Main.NoSodor " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.NoSodor " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as NoSodor,")

                        ' Searching for Tb37_Main.Madrak, cannot hit Tb37_Main.ReshteMadrak,
                        ' because the search text puts the alias and dot right before Madrak.
                        _Str = _Str.Replace(_TablesName & "_Main.Madrak,", _
                                            "   ( Select " & _TablesName & "_Main.Madrak " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.Madrak " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as Madrak,")

                        ' The subquery text replaces the prefixed name in place, so each swapped
                        ' column keeps its position and the list order still matches _Header.
                        _Str = _Str.Replace(_TablesName & "_Main.ReshteMadrak,", _
                                            "   ( Select " & _TablesName & "_Main.ReshteMadrak " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.ReshteMadrak " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as ReshteMadrak,")

                        ' The three leading spaces of each replacement are added after the
                        ' prefixing step has already run, so they cannot disturb the comma-based
                        ' prefixing the _Header comment depends on.
                        _Str = _Str.Replace(_TablesName & "_Main.ReshteShoghli,", _
                                            "   ( Select " & _TablesName & "_Main.ReshteShoghli " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.ReshteShoghli " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as ReshteShoghli,")

                        ' The name after as is the _Header name, so the column keeps the same name
                        ' whether or not a swap ran. A filled table sees the same column names on
                        ' every database type.
                        _Str = _Str.Replace(_TablesName & "_Main.StatusTaahol,", _
                                            "   ( Select " & _TablesName & "_Main.StatusTaahol " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.StatusTaahol " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as StatusTaahol,")

                        ' Searched without a comma because CodePost ends the list, and the
                        ' replacement also ends without one. The text Tb37_Main.CodePost occurs
                        ' only once at this point, since no earlier swap inserts it.
                        _Str = _Str.Replace(_TablesName & "_Main.CodePost", _
                                            "   ( Select " & _TablesName & "_Main.CodePost " & _
                                            "where " & _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " and " & _
                                            _TablesName & "_Main.EventCode<>" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & _
                                            " union  " & _
                                            " Select " & _TablesName & "_other.CodePost " & _
                                            "where " & _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Dolati & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_SajamKarmandan & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Kashf_Hoghogh_Jadid & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Haghogh & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_Preorder & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_En_ProvissionalHukm & " or " & _
                                            _TablesName & "_Main.EventCode=" & ClsGlobal._TypeEventOfHokm._Ezafat_De_Formal & ") as CodePost")


                    End If

                End If
            ' This Return leaves the function directly, so _Change never reaches the shared Return
            ' below. Any step added after End Select would not apply to it.
            Case _Selection._Change

                ' Returns the same list as _None, including its choice between helper-wrapped and
                ' raw columns for the current database type.
                Return _GetSqlCommand(_Selection._None)

        End Select

        ' Every enum member is handled above. A value outside the enum falls through the Select
        ' and returns an empty string.
        Return _Str
    End Function

End Class
