' Builds and runs one INSERT into table Tb85 from a ClsTbHeaderHokm580Data.InfoTable, writing only
' the fields that hold a value or whose update flag is _Yes. For each field it keeps, _Insert
' appends a column name and a value expression to two parallel strings, and adds the parameter
' name and value to a ClsDataBase instance. With no explicit database type and a current database
' of Network or Local_SqlExperss, each value expression comes from
' ClsGlobal._GetString_EncryptByPassPhrase; otherwise it is the plain @ parameter name. The
' statement is stored in _StrSql and run by _InsertData, whose result is returned. An empty field
' set or any exception returns -1.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Partial Public Class ClsTbHeaderHokm580Access
#Region "CRUD"
#Region "INSERT"
    ''' <summary>
    ''' Returns -1 when no field qualifies or when anything inside the Try throws; otherwise it
    ''' returns whatever Cls._InsertData gives for the built statement. _Var_TypeDataBase and
    ''' _StrPath are passed unchanged to _InsertData. _Var_TypeDataBase also chooses the placeholder
    ''' style: at None the global ClsGlobal._Current_DataBase decides, while any other value forces
    ''' plain @ parameters. The InfoTable passed in is only read, never assigned to.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbHeaderHokm580Data As ClsTbHeaderHokm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' Stays False until the first field is kept, so a separator goes before every field
            ' except the first. With only _Id_TbPrs and _ID_TbUser set, the plain branch yields
            ' columns "Col1455,Col1457" and values "@ID_TbPrs,@ID_TbUser", with no leading or
            ' trailing comma.
            Dim FlagComma As Boolean = False
            ' Every block appends _KomaStr to _StrCol and to _StrParam under the same FlagComma
            ' test. Both strings therefore always hold the same number of separators, and so the
            ' same number of items.
            Dim _KomaStr As String = ","
            ' Cls is created anew for each call and carries all the state of this insert. Its
            ' _lstParameterName and _lstParameterValue collect the parameters field by field, and
            ' its _StrSql receives the finished statement just before _InsertData runs on the same
            ' instance.
            Dim Cls As New ClsDataBase
            ' _StrCol and _StrParam are positional partners: the n-th column in _StrCol receives
            ' the n-th expression in _StrParam. A block that appended to only one of them would
            ' shift every later value into the wrong column, so each block always extends both
            ' together.
            Dim _StrCol As String = String.Empty
            Dim _StrParam As String = String.Empty
            ' Every ._ reference below reads the passed InfoTable. Each field is tested once per
            ' branch, and both branches test the fields in the same fixed order.
            With InfoClsTbHeaderHokm580Data

                ' The first branch needs both conditions: no explicit database type, and a current
                ' database of Network or Local_SqlExperss. Passing any type other than None, even
                ' Network, sends the call to the plain branch. Both branches use the same tests,
                ' the same columns and the same parameter names; only the text written into
                ' _StrParam differs. VB's And does not short-circuit, so all three comparisons are
                ' evaluated, which costs nothing here because they only read enum values.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The four key fields (_ID_TbHeaderHokm580_Transfer, _Id_TbPrs, _ID_TbUser,
                    ' _ID_TbH580) have no update flag. A value of 0 always leaves their column
                    ' out, so this method can never write a key of 0.
                    If ._ID_TbHeaderHokm580_Transfer <> 0 Then
                        ' The comma goes before the new item rather than after it. The strings
                        ' therefore never end with a separator, and no trimming is needed after
                        ' the last block.
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        ' Set only after the comma test, so whichever block happens to keep the
                        ' first field writes it without a leading comma.
                        FlagComma = True
                        ' Column names are fixed literals per field. _ID_TbHeaderHokm580_Transfer
                        ' always goes to Col1458 in both branches.
                        _StrCol &= "Col1458"
                        ' In this branch the VALUES entry is whatever
                        ' ClsGlobal._GetString_EncryptByPassPhrase returns for the field name with
                        ' _Insert_Value. The raw value is not put into the SQL text. It is
                        ' registered on the next two lines as @ID_TbHeaderHokm580_Transfer, the
                        ' same name the plain branch uses.
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHeaderHokm580_Transfer", "ID_TbHeaderHokm580_Transfer", ClsGlobal._TypeItem._Insert_Value)
                        ' The name and the value are added back to back, so index n in
                        ' _lstParameterName always matches index n in _lstParameterValue. The
                        ' parameter order also follows the column order in _StrCol.
                        Cls._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer")
                        Cls._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                    End If
                    ' _Id_TbPrs goes to Col1455 under the parameter name @ID_TbPrs. At 0 it is
                    ' skipped like the other keys, so an insert without this key simply has no
                    ' Col1455 in its column list.
                    If ._Id_TbPrs <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1455"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@ID_TbPrs")
                        Cls._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    ' _ID_TbUser goes to Col1457. Like the other keys, only a non-zero value is
                    ' written.
                    If ._ID_TbUser <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1457"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@ID_TbUser")
                        Cls._lstParameterValue.Add(._ID_TbUser)
                    End If
                    ' String fields are written when they are non-empty or when their update flag
                    ' is _Yes. VB string comparison treats Nothing as equal to String.Empty, so
                    ' without the flag a Nothing value is skipped just like "". With the flag set
                    ' and an empty value, the column is still listed and an empty string is passed
                    ' as its value.
                    If (._DtEnd_TbHeaderHokm580 <> String.Empty) Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1460"
                        ' The name pair given to the helper matches the parameter name registered
                        ' below, minus its @. The plain branch writes that same @ name as its
                        ' placeholder.
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("DtEnd_TbHeaderHokm580", "DtEnd_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@DtEnd_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                    End If
                    ' Col1459 comes after Col1460 because columns follow the order of these
                    ' checks, not their numbers. Only the pairing by position with _StrParam
                    ' matters, so blocks can be reordered, as long as each block stays whole and
                    ' the plain branch keeps the same fields.
                    If (._DtStart_TbHeaderHokm580 <> String.Empty) Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1459"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Dtstart_TbHeaderHokm580", "Dtstart_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Dtstart_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                    End If
                    ' Numeric fields use 0 as "unset". MSum at 0 with its flag not _Yes leaves
                    ' Col1465 out, so the row gets whatever the table supplies for an omitted
                    ' column. The same 0 with the flag at _Yes writes an explicit 0. A value such
                    ' as 2500 is written whatever the flag says.
                    If (._MSum_TbHeaderHokm580 <> 0) Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1465"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("MSum_TbHeaderHokm580", "MSum_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@MSum_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                    End If
                    ' Per (Col1461) follows the same rule: 0 without the flag omits the column, 0
                    ' with the flag writes 0, and any non-zero value is written.
                    If (._Per_TbHeaderHokm580 <> 0) Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1461"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Per_TbHeaderHokm580", "Per_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Per_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Per_TbHeaderHokm580)
                    End If
                    ' _Post_TbHeaderHokm580 is a string tested against String.Empty, while
                    ' _Post_Maghamat_TbHeaderHokm580 further down is tested against 0. The two
                    ' Post fields therefore have different unset markers.
                    If (._Post_TbHeaderHokm580 <> String.Empty) Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1464"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Post_TbHeaderHokm580", "Post_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Post_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_TbHeaderHokm580)
                    End If
                    ' CodePost_Calrorio marks "not set" with -1, while the other numeric fields use 0.
                    ' So a code of 0 is written here like any other code. A value of -1 is written
                    ' only when its update flag is _Yes. Keep this sentinel in step with the plain
                    ' branch and with whatever fills the info object.
                    If (._CodePost_Calrorio_TbHeaderHokm580 <> -1) Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2144"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("CodePost_Calrorio_TbHeaderHokm580", "CodePost_Calrorio_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                    End If
                    ' RotbeShoghli (Col1463) and its _Hokm counterpart (Col1478, further down) are
                    ' tested separately, each with its own flag. One of them can be written while
                    ' the other is left out.
                    If (._RotbeShoghli_TbHeaderHokm580 <> 0) Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1463"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("RotbeShoghli_TbHeaderHokm580", "RotbeShoghli_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                    End If
                    ' PerfectTalent goes to Col2132 and its _Hokm counterpart to Col2133. The same
                    ' zero-or-flag test applies to each of them on its own.
                    If (._PerfectTalent_TbHeaderHokm580 <> 0) Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2132"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("PerfectTalent_TbHeaderHokm580", "PerfectTalent_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                    End If
                    ' For Sal (Col1466) a value of 0 cannot be told apart from "unset" unless
                    ' _Update_Sal_TbHeaderHokm580 is _Yes. A caller that means a real 0 must set
                    ' that flag.
                    If (._Sal_TbHeaderHokm580 <> 0) Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1466"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Sal_TbHeaderHokm580", "Sal_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Sal_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                    End If
                    ' Raste writes Col1467. Raste_Hokm, the very last block in each branch, writes
                    ' Col1483.
                    If (._Raste_TbHeaderHokm580 <> 0) Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1467"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Raste_TbHeaderHokm580", "Raste_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Raste_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                    End If
                    ' Tabaghe (Col1462) and Tabaghe_Hokm (Col1477) have separate values and
                    ' separate flags. Setting one flag does not bring in the other column.
                    If (._Tabaghe_TbHeaderHokm580 <> 0) Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1462"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Tabaghe_TbHeaderHokm580", "Tabaghe_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Tabaghe_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                    End If
                    ' Post_Maghamat goes to Col1485 and Post_Maghamat_Hokm to Col1486. Because the
                    ' blocks are adjacent, the two columns sit next to each other in the list
                    ' whenever both are kept.
                    If (._Post_Maghamat_TbHeaderHokm580 <> 0) Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1485"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Post_Maghamat_TbHeaderHokm580", "Post_Maghamat_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                    End If
                    If (._Post_Maghamat_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1486"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Post_Maghamat_Hokm_TbHeaderHokm580", "Post_Maghamat_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                    End If
                    ' Type goes to Col1468 under the zero-or-flag rule. A caller that needs a
                    ' stored 0 must set _Update_Type_TbHeaderHokm580 to _Yes.
                    If (._Type_TbHeaderHokm580 <> 0) Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1468"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Type_TbHeaderHokm580", "Type_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Type_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Type_TbHeaderHokm580)
                    End If
                    ' TypeEstekhdam (Col1472) and TypeIsar (Col1473) follow the same rule, each
                    ' checked against its own flag.
                    If (._TypeEstekhdam_TbHeaderHokm580 <> 0) Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1472"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("TypeEstekhdam_TbHeaderHokm580", "TypeEstekhdam_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                    End If
                    If (._TypeIsar_TbHeaderHokm580 <> 0) Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1473"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("TypeIsar_TbHeaderHokm580", "TypeIsar_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@TypeIsar_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                    End If
                    ' _ID_TbH580 sits among the data fields rather than with the other keys at the
                    ' top. Like those keys it has no update flag, so 0 always leaves Col1456 out.
                    If ._ID_TbH580 <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1456"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@ID_TbH580")
                        Cls._lstParameterValue.Add(._ID_TbH580)
                    End If
                    ' RotbeHerfei writes Col1474, and its _Hokm counterpart further down writes
                    ' Col1479. Each is kept on a non-zero value or its own _Yes flag.
                    If (._RotbeHerfei_TbHeaderHokm580 <> 0) Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1474"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("RotbeHerfei_TbHeaderHokm580", "RotbeHerfei_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                    End If
                    ' Score goes to Col1475. A zero score is written only through its update flag.
                    If (._Score_TbHeaderHokm580 <> 0) Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1475"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Score_TbHeaderHokm580", "Score_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Score_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Score_TbHeaderHokm580)
                    End If
                    ' Load_From_Personli is compared with 0 like the other numeric fields, so it
                    ' reaches Col1484 only when it is non-zero or flagged.
                    If (._Load_From_Personli_TbHeaderHokm580 <> 0) Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1484"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Load_From_Personli_TbHeaderHokm580", "Load_From_Personli_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                    End If
                    ' GradeRotbe writes Col1476, and GradeRotbe_Hokm writes Col1480. The columns
                    ' are chosen per field, not derived from the names.
                    If (._GradeRotbe_TbHeaderHokm580 <> 0) Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1476"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("GradeRotbe_TbHeaderHokm580", "GradeRotbe_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                    End If
                    ' Course writes Col1471 and Course_Hokm writes Col1482. Both use the
                    ' zero-or-flag test.
                    If (._Course_TbHeaderHokm580 <> 0) Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1471"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Course_TbHeaderHokm580", "Course_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Course_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Course_TbHeaderHokm580)
                    End If
                    ' ChildNo goes to Col1469. A stored 0 needs _Update_ChildNo_TbHeaderHokm580
                    ' set to _Yes; otherwise the column is omitted.
                    If (._ChildNo_TbHeaderHokm580 <> 0) Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1469"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("ChildNo_TbHeaderHokm580", "ChildNo_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@ChildNo_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                    End If
                    ' Show_None_Calc goes to Col1470 under the same test. Any value other than 0
                    ' is written.
                    If (._Show_None_Calc_TbHeaderHokm580 <> 0) Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1470"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Show_None_Calc_TbHeaderHokm580", "Show_None_Calc_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                    End If
                    ' Tabaghe_Hokm (Col1477) is the counterpart of Tabaghe (Col1462) but has its
                    ' own flag, so the two can differ in whether they are written.
                    If (._Tabaghe_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1477"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Tabaghe_Hokm_TbHeaderHokm580", "Tabaghe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                    End If
                    ' RotbeShoghli_Hokm writes Col1478, independent of RotbeShoghli's Col1463.
                    If (._RotbeShoghli_Hokm_TbHeaderHokm580 <> 0) Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1478"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("RotbeShoghli_Hokm_TbHeaderHokm580", "RotbeShoghli_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                    End If
                    ' PerfectTalent_Hokm writes Col2133, next to PerfectTalent's Col2132 in number
                    ' but not in position in the column list.
                    If (._PerfectTalent_Hokm_TbHeaderHokm580 <> 0) Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2133"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("PerfectTalent_Hokm_TbHeaderHokm580", "PerfectTalent_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                    End If
                    If (._RotbeHerfei_Hokm_TbHeaderHokm580 <> 0) Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1479"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("RotbeHerfei_Hokm_TbHeaderHokm580", "RotbeHerfei_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                    End If
                    If (._GradeRotbe_Hokm_TbHeaderHokm580 <> 0) Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1480"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("GradeRotbe_Hokm_TbHeaderHokm580", "GradeRotbe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                    End If
                    ' DarsadZarib (Col1481) is compared with the literal 0. Any value not equal to
                    ' 0 is written; exactly 0 needs the flag.
                    If (._DarsadZarib_TbHeaderHokm580 <> 0) Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1481"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("DarsadZarib_TbHeaderHokm580", "DarsadZarib_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                    End If
                    If (._Course_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1482"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Course_Hokm_TbHeaderHokm580", "Course_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                    End If
                    ' Unlike the other strings, Calculated_Parameter and Current_Parameter have no
                    ' update flag. An empty or Nothing value always leaves out Col1488 or Col1489,
                    ' so this method cannot insert an empty string into those columns.
                    If (._Calculated_Parameter_TbHeaderHokm580 <> String.Empty) Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1488"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Calculated_Parameter_TbHeaderHokm580", "Calculated_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                    End If
                    ' Current_Parameter (Col1489) follows the same rule as Calculated_Parameter:
                    ' only a non-empty string is written.
                    If (._Current_Parameter_TbHeaderHokm580 <> String.Empty) Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1489"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Current_Parameter_TbHeaderHokm580", "Current_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                    End If
                    ' Rank writes Col1490 and Rank_Hokm writes Col1491, each under its own flag.
                    If (._Rank_TbHeaderHokm580 <> 0) Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1490"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Rank_TbHeaderHokm580", "Rank_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Rank_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                    End If
                    If (._Rank_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1491"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Rank_Hokm_TbHeaderHokm580", "Rank_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                    End If
                    ' This parameter is named @_Last_Tadil_Hokm_TbHeaderHokm580, with an
                    ' underscore after the @. The helper name pair, the plain placeholder and the
                    ' registered name all use that exact spelling, and changing only one of them
                    ' would leave a placeholder without a matching parameter.
                    If (._Last_Tadil_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1492"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("_Last_Tadil_Hokm_TbHeaderHokm580", "_Last_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    ' Last_TafavotBandYe98_Hokm writes Col1493 under the zero-or-flag rule.
                    If (._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1493"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Last_TafavotBandYe98_Hokm_TbHeaderHokm580", "Last_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    ' Max_Score_Tadil exists in a _Hokm form (Col1494) and a plain form (Col2142).
                    ' Each member of the pair is tested on its own value and flag.
                    If (._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1494"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Max_Score_Tadil_Hokm_TbHeaderHokm580", "Max_Score_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    ' Max_Score_TafavotBandYe98 likewise has a _Hokm form (Col1495) and a plain
                    ' form (Col2143), tested independently.
                    If (._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1495"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580", "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    If (._Max_Score_Tadil_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2142"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Max_Score_Tadil_TbHeaderHokm580", "Max_Score_Tadil_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                    End If
                    If (._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2143"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Max_Score_TafavotBandYe98_TbHeaderHokm580", "Max_Score_TafavotBandYe98_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                    End If
                    ' Raste_Hokm is the last block. Any field added after it still needs the
                    ' FlagComma test, because it will be the first kept field whenever every
                    ' earlier field is unset.
                    If (._Raste_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1483"
                        _StrParam &= ClsGlobal._GetString_EncryptByPassPhrase("Raste_Hokm_TbHeaderHokm580", "Raste_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Insert_Value)
                        Cls._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                    End If
                Else
                    ' Plain branch: the same fields, tests, columns and parameter names as above,
                    ' but each placeholder is the literal @ parameter name. A field added to one
                    ' branch needs a matching block in the other, or inserts would differ by
                    ' database mode.
                    If ._ID_TbHeaderHokm580_Transfer <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1458"
                        ' The placeholder string is identical to the name added to
                        ' _lstParameterName on the next line, which is what ties the value to its
                        ' position in VALUES.
                        _StrParam &= "@ID_TbHeaderHokm580_Transfer"
                        Cls._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer")
                        Cls._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                    End If
                    If ._Id_TbPrs <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1455"
                        ' The property is spelled _Id_TbPrs while the parameter is @ID_TbPrs. Only
                        ' the parameter spelling links the value to the placeholder, so a rename
                        ' must change the placeholder and the registered name together.
                        _StrParam &= "@ID_TbPrs"
                        Cls._lstParameterName.Add("@ID_TbPrs")
                        Cls._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    If ._ID_TbUser <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1457"
                        _StrParam &= "@ID_TbUser"
                        Cls._lstParameterName.Add("@ID_TbUser")
                        Cls._lstParameterValue.Add(._ID_TbUser)
                    End If
                    ' Trace: with DtEnd empty and its flag not _Yes, and DtStart non-empty, this
                    ' pair contributes only Col1459. If no key field was kept, Col1459 is the
                    ' first item and appears with no leading comma, giving "Col1459" and
                    ' "@Dtstart_TbHeaderHokm580".
                    If (._DtEnd_TbHeaderHokm580 <> String.Empty) Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1460"
                        _StrParam &= "@DtEnd_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@DtEnd_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                    End If
                    ' Placeholder and parameter name are both spelled @Dtstart_ with a lower-case
                    ' s, so they match each other even though the property is _DtStart.
                    If (._DtStart_TbHeaderHokm580 <> String.Empty) Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1459"
                        _StrParam &= "@Dtstart_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Dtstart_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                    End If
                    ' Trace: MSum at 0 with its flag _Yes, and Per at 15 with its flag not _Yes,
                    ' are both written. _StrCol gains ",Col1465,Col1461" after any earlier
                    ' columns, and the value list gains 0 and 15 in that order.
                    If (._MSum_TbHeaderHokm580 <> 0) Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1465"
                        _StrParam &= "@MSum_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@MSum_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                    End If
                    If (._Per_TbHeaderHokm580 <> 0) Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1461"
                        _StrParam &= "@Per_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Per_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Per_TbHeaderHokm580)
                    End If
                    ' An empty Post with its flag at _Yes still adds Col1464 and
                    ' @Post_TbHeaderHokm580, and the parameter value is the empty string.
                    If (._Post_TbHeaderHokm580 <> String.Empty) Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1464"
                        _StrParam &= "@Post_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Post_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_TbHeaderHokm580)
                    End If
                    ' Same -1 "not set" marker for CodePost_Calrorio as in the encrypted branch.
                    If (._CodePost_Calrorio_TbHeaderHokm580 <> -1) Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2144"
                        _StrParam &= "@CodePost_Calrorio_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                    End If
                    ' From here the numeric fields repeat the zero-or-flag rule with plain
                    ' placeholders; the column for each field is the same as in the first branch.
                    If (._RotbeShoghli_TbHeaderHokm580 <> 0) Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1463"
                        _StrParam &= "@RotbeShoghli_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                    End If
                    If (._PerfectTalent_TbHeaderHokm580 <> 0) Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2132"
                        _StrParam &= "@PerfectTalent_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                    End If
                    If (._Sal_TbHeaderHokm580 <> 0) Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1466"
                        _StrParam &= "@Sal_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Sal_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                    End If
                    ' Raste goes to Col1467 here too; the placeholder @Raste_TbHeaderHokm580 and
                    ' the registered name are the same literal.
                    If (._Raste_TbHeaderHokm580 <> 0) Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1467"
                        _StrParam &= "@Raste_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Raste_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                    End If
                    If (._Tabaghe_TbHeaderHokm580 <> 0) Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1462"
                        _StrParam &= "@Tabaghe_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Tabaghe_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                    End If
                    If (._Post_Maghamat_TbHeaderHokm580 <> 0) Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1485"
                        _StrParam &= "@Post_Maghamat_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                    End If
                    ' Post_Maghamat_Hokm keeps Col1486 in this branch as well, so the column set
                    ' for a given InfoTable does not depend on the branch.
                    If (._Post_Maghamat_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1486"
                        _StrParam &= "@Post_Maghamat_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                    End If
                    If (._Type_TbHeaderHokm580 <> 0) Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1468"
                        _StrParam &= "@Type_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Type_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Type_TbHeaderHokm580)
                    End If
                    If (._TypeEstekhdam_TbHeaderHokm580 <> 0) Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1472"
                        _StrParam &= "@TypeEstekhdam_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                    End If
                    If (._TypeIsar_TbHeaderHokm580 <> 0) Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1473"
                        _StrParam &= "@TypeIsar_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@TypeIsar_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                    End If
                    ' _ID_TbH580 has no flag in this branch either, so 0 omits Col1456 in both
                    ' modes.
                    If ._ID_TbH580 <> 0 Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1456"
                        _StrParam &= "@ID_TbH580"
                        Cls._lstParameterName.Add("@ID_TbH580")
                        Cls._lstParameterValue.Add(._ID_TbH580)
                    End If
                    If (._RotbeHerfei_TbHeaderHokm580 <> 0) Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1474"
                        _StrParam &= "@RotbeHerfei_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                    End If
                    If (._Score_TbHeaderHokm580 <> 0) Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1475"
                        _StrParam &= "@Score_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Score_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Score_TbHeaderHokm580)
                    End If
                    ' Load_From_Personli maps to Col1484 with the placeholder
                    ' @Load_From_Personli_TbHeaderHokm580, mirroring the first branch.
                    If (._Load_From_Personli_TbHeaderHokm580 <> 0) Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1484"
                        _StrParam &= "@Load_From_Personli_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                    End If
                    If (._GradeRotbe_TbHeaderHokm580 <> 0) Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1476"
                        _StrParam &= "@GradeRotbe_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                    End If
                    If (._Course_TbHeaderHokm580 <> 0) Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1471"
                        _StrParam &= "@Course_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Course_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Course_TbHeaderHokm580)
                    End If
                    ' ChildNo: 0 with the flag writes an explicit 0 to Col1469; 0 without it
                    ' leaves the column out, as in the first branch.
                    If (._ChildNo_TbHeaderHokm580 <> 0) Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1469"
                        _StrParam &= "@ChildNo_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@ChildNo_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                    End If
                    If (._Show_None_Calc_TbHeaderHokm580 <> 0) Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1470"
                        _StrParam &= "@Show_None_Calc_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                    End If
                    If (._Tabaghe_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1477"
                        _StrParam &= "@Tabaghe_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                    End If
                    If (._RotbeShoghli_Hokm_TbHeaderHokm580 <> 0) Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1478"
                        _StrParam &= "@RotbeShoghli_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                    End If
                    If (._PerfectTalent_Hokm_TbHeaderHokm580 <> 0) Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2133"
                        _StrParam &= "@PerfectTalent_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                    End If
                    If (._RotbeHerfei_Hokm_TbHeaderHokm580 <> 0) Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1479"
                        _StrParam &= "@RotbeHerfei_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                    End If
                    ' GradeRotbe_Hokm keeps Col1480; the _Hokm fields each carry their own flag
                    ' here too.
                    If (._GradeRotbe_Hokm_TbHeaderHokm580 <> 0) Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1480"
                        _StrParam &= "@GradeRotbe_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                    End If
                    If (._DarsadZarib_TbHeaderHokm580 <> 0) Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1481"
                        _StrParam &= "@DarsadZarib_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                    End If
                    If (._Course_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1482"
                        _StrParam &= "@Course_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                    End If
                    ' An empty Calculated_Parameter adds nothing at all here, whereas an empty
                    ' Post with its flag set adds Col1464 with an empty value. The difference
                    ' comes from the missing flag test in this block.
                    If (._Calculated_Parameter_TbHeaderHokm580 <> String.Empty) Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1488"
                        _StrParam &= "@Calculated_Parameter_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                    End If
                    ' Current_Parameter is written only when non-empty, matching the rule of the
                    ' first branch.
                    If (._Current_Parameter_TbHeaderHokm580 <> String.Empty) Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1489"
                        _StrParam &= "@Current_Parameter_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                    End If
                    If (._Rank_TbHeaderHokm580 <> 0) Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1490"
                        _StrParam &= "@Rank_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Rank_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                    End If
                    If (._Rank_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1491"
                        _StrParam &= "@Rank_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                    End If
                    ' The placeholder is the same @_Last_Tadil_Hokm_TbHeaderHokm580 string that is
                    ' added to _lstParameterName, so the extra underscore is consistent within
                    ' this block.
                    If (._Last_Tadil_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1492"
                        _StrParam &= "@_Last_Tadil_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    If (._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1493"
                        _StrParam &= "@Last_TafavotBandYe98_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    If (._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1494"
                        _StrParam &= "@Max_Score_Tadil_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                    End If
                    If (._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1495"
                        _StrParam &= "@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                    End If
                    ' Max_Score_Tadil (Col2142) and Max_Score_TafavotBandYe98 (Col2143) come after
                    ' their _Hokm forms here too, keeping the column order the same as in the
                    ' first branch.
                    If (._Max_Score_Tadil_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2142"
                        _StrParam &= "@Max_Score_Tadil_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                    End If
                    If (._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> 0) Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col2143"
                        _StrParam &= "@Max_Score_TafavotBandYe98_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                    End If
                    ' The last block in this branch as well. After it, _StrCol and _StrParam hold
                    ' the same number of comma-separated items.
                    If (._Raste_Hokm_TbHeaderHokm580 <> 0) Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                        If FlagComma = True Then
                            _StrCol &= _KomaStr
                            _StrParam &= _KomaStr
                        End If
                        FlagComma = True
                        _StrCol &= "Col1483"
                        _StrParam &= "@Raste_Hokm_TbHeaderHokm580"
                        Cls._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580")
                        Cls._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                    End If

                End If
            End With

            ' Both strings are empty only when no block ran, because every block extends both
            ' together. Returning -1 here means _InsertData is never called, so a statement with
            ' empty column and value lists is never sent.
            If _StrCol.Trim = String.Empty Or _StrParam.Trim = String.Empty Then
                Return -1
            End If
            ' The statement is assembled only after both lists are complete, so its column list
            ' and value list are final when it is built.
            Dim _Str As String = String.Empty
            _Str += " Insert into Tb85"
            ' For the two-key example above, the plain branch builds " Insert into Tb85 (
            ' Col1455,Col1457 ) values ( @ID_TbPrs,@ID_TbUser )". The column names, the table name
            ' and the plain placeholders are literals in this code; field values reach the
            ' statement only through the parameter lists.
            _Str += " ( " & _StrCol & " ) values ( " & _StrParam & " )"
            ' The statement and the parameter lists all sit on this one Cls instance, and
            ' _InsertData is called on it with no SQL argument, so _StrSql has to be assigned
            ' before the call.
            Cls._StrSql = _Str
            ' The database type and path are forwarded as the caller gave them, and _InsertData's
            ' result is returned unchanged.
            Return Cls._InsertData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            ' Any exception, including one thrown from _InsertData, is shown to the user with its
            ' message text in an information box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' After the box is closed the method returns -1, the same value as for an empty field
            ' set, so callers get no exception from this method and cannot tell the two cases
            ' apart by the return value.
            Return -1
        End Try

    End Function
#End Region
#End Region
End Class
