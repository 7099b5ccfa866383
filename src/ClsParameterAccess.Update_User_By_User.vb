' Copies a chosen group of parameter rows in Tb20 from a source user onto the user
' _Nserial_Updated, after first clearing duplicate parameter rows. The source is either _Nserial
' or, when _Nserial is -1000, the Tb17 'Admin' row. On Network or Local_SqlExperss databases each
' step is one set-based SQL statement that reads columns through DecryptByPassPhrase and writes
' them through EncryptByPassPhrase with ClsDataBase._Keys. Those steps run in order: duplicate
' delete, delete of rows whose decrypted Col453 is not numeric, an update of the target's existing
' rows, then an insert of the rows it lacks. On any other database type the same duplicate delete
' runs on plain columns, the source users are read from Tb17, and each parameter type is compared
' row by row to decide an update, insert or delete. One ClsDataBase object carries every statement
' through its _StrSql property, and the Boolean result of an execute gates some later steps, as
' noted where it does.
Imports misarel.ClsGlobal

Imports Janus.Windows.UI.CommandBars
Imports Janus.Data

Partial Public Class ClsParameterAccess

    ''' <summary>
    ''' Returns True unless a gated execute reports False. _Var_DataType_Compare picks which
    ''' parameter group is handled; values outside both Case lists get only the duplicate cleanup.
    ''' _Nserial names the source user, with -1000 selecting the Tb17 'Admin' row, and
    ''' _Nserial_Updated names the user whose Tb20 rows receive the values.
    ''' </summary>
    Public Function _Update_User_By_User(ByVal _Nserial As Long, ByVal _Nserial_Updated As Long _
                                          , ByVal _Var_DataType_Compare As _DataType_Compare) As Boolean
        ' One command object is reused for every statement. _StrSql is reassigned, not appended,
        ' at the start of each new statement, so dropping a reset would glue two statements
        ' together.
        Dim Obj As New ClsDataBase
        ' Index into Tb_User rows in the per-row path further down.
        Dim Counter_Main_Table As Integer
        ' Index into the joined parameter rows for the current source user.
        Dim Counter_Other_Table As Integer

        ' Starts True so that paths which discard or skip executes, such as the plain-column
        ' duplicate delete and the empty Case branches, report success.
        _Update_User_By_User = True

        ' On these two types every Tb20 and Tb17 comparison decrypts the column with
        ' ClsDataBase._Keys and converts it to nvarchar(MAX) before comparing. Every other type
        ' skips this block and takes the plain-column path after it.
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            'Delete Repeated Data
            Obj._StrSql = " Delete From Tb20"
            ' The NOT IN list is the set of Col108 ids to keep; rows outside it that also meet the
            ' conditions after the list are removed.
            Obj._StrSql &= " where Col108 not in ("
            ' First half of the keep set: the lowest Col108 in each Col106 group whose decrypted
            ' Col106 is one of the seven listed codes.
            Obj._StrSql &= " Select min(Col108)  From Tb20"
            Obj._StrSql &= " group by Col106"
            Obj._StrSql &= " having convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code29_Name_it
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code196_Trans
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code195_Saat_Vorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code225_Code_Ejra
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code228_DateVorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code229_DarGhalebVorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code225_Code_Ejra_PardakhtHazineSafar

            ' Second half of the keep set: for rows that carry a user in Col1179, the lowest
            ' Col108 of each (type, user) pair, so one row per user and parameter type survives.
            ' Example: if user 7 has two rows of one type with Col108 40 and 55, 40 is kept and 55
            ' is deleted.
            Obj._StrSql &= " union "
            Obj._StrSql &= " Select min(Id_TbPara)  From ("
            Obj._StrSql &= " Select convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col1179)) as Id_TbUser"
            Obj._StrSql &= ",convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) as  Type_TbPara"
            Obj._StrSql &= ",Col108 as  Id_TbPara"
            Obj._StrSql &= "  From Tb20"
            ' A row counts as a user row when Col1179 decrypts to a value or is simply non-null;
            ' the Having then drops groups whose decrypted user is NULL.
            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col1179)) is not null "
            Obj._StrSql &= " or Col1179 is NOT NULL "
            Obj._StrSql &= " ) as tab  "
            Obj._StrSql &= " group by Type_TbPara"
            Obj._StrSql &= ",Id_TbUser"
            Obj._StrSql &= " Having Id_TbUser is NOT NULL  )"
            ' Outside the keep set, a row is deleted when it has a user in Col1179. SQL applies
            ' AND before OR, so in the bracketed group that follows only the first code comparison
            ' is tied to the Col1179 test, and each later OR code matches on its own.
            Obj._StrSql &= " and ( convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col1179)) is not null "
            Obj._StrSql &= " or Col1179 is NOT NULL) "
            Obj._StrSql &= " or( ( convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col1179)) is not null "
            Obj._StrSql &= " or Col1179 is NOT NULL) "
            Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code29_Name_it
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code196_Trans
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code195_Saat_Vorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code225_Code_Ejra
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code228_DateVorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code229_DarGhalebVorod_Sabt
            Obj._StrSql &= " or convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col106)) = " & _Code225_Code_Ejra_PardakhtHazineSafar
            Obj._StrSql &= ")"
            ' The result of this delete is replaced by the next statement's result before anything
            ' reads it.
            _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)

            ' Removes rows whose decrypted Col453 is not numeric. isnumeric returns 0 for NULL, so
            ' rows with no Col453, or whose Col453 does not decrypt with the key, are deleted too.
            Obj._StrSql = " Delete From Tb20"
            Obj._StrSql &= " where isnumeric(convert(nvarchar(MAX),DecryptByPassPhrase('" _
                        & ClsDataBase._Keys & "',Col453)))=0"
            ' This result decides whether the first Case group runs its update.
            _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)

            ' The first group copies a whole set of parameter types, listed by
            ' _GetString_For_Compare_Options. The second group copies one fixed type code,
            ' restricted to values in that list.
            Select Case _Var_DataType_Compare
                Case _DataType_Compare._Form580, _DataType_Compare._BedehiKosor, _DataType_Compare._Form_Five_On, _
                                _DataType_Compare._PadashPaianKhedmat, _DataType_Compare._HazineSafar, _DataType_Compare._Calrorio
                    ' Skipped when the Col453 cleanup returned False; the function then leaves at
                    ' the check after this block without inserting.
                    If _Update_User_By_User = True Then
                        ' UPDATE ... FROM form: each Tb20 row whose Col108 equals a target row id
                        ' from the derived table gets its type and value rewritten, re-encrypted,
                        ' from the source user's row of the same type.
                        Obj._StrSql = "Update Tb20"
                        Obj._StrSql &= " set Col106=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Type_TbPara))"
                        Obj._StrSql &= ",Col107=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Value_TbPara))"
                        Obj._StrSql &= " from "
                        ' The derived table pairs each parameter type from the options list with
                        ' two left joins. Tb_Main is the source user's row and supplies the value;
                        ' Tb_Other is the target user's row and supplies the Col108 to update. A
                        ' type the source lacks gives a NULL Value_TbPara, and EncryptByPassPhrase
                        ' of NULL yields NULL, so the target's Col107 is cleared.
                        Obj._StrSql &= "(select Tab_parameter.Type_TbPara"
                        Obj._StrSql &= "," & _Nserial_Updated & " as Id_TbUser"
                        Obj._StrSql &= ",Tb_Main.Value_TbPara as Value_TbPara"
                        Obj._StrSql &= ",Tb_Other.Id_TbPara as Id_TbPara"
                        Obj._StrSql &= " from ("
                        ' Called with True, the options helper returns a row source used here as a
                        ' derived table exposing Type_TbPara. Called with False, as at the IN
                        ' lists further down, its output is placed inside IN (...).
                        Obj._StrSql &= _GetString_For_Compare_Options(True, _Var_DataType_Compare)
                        Obj._StrSql &= ") as Tab_parameter left outer join "
                        ' The select list from ClsParameter._GetSqlCommand supplies the decrypted
                        ' Type_TbPara, Value_TbPara and Id_TbPara columns that the outer query
                        ' reads.
                        Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"

                        ' With -1000 the source user is the Col86 of the Tb17 row whose decrypted
                        ' Col87 is 'Admin', whose Col91 matches _Current_Software and whose Col844
                        ' is NULL.
                        If _Nserial = -1000 Then
                            ' Because this subquery is compared with =, it must return at most one
                            ' row, otherwise SQL Server raises an error and the execute fails.
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179))=" & _
                                "(Select Col86 From Tb17"
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87))='" & _
                                            "Admin' "
                            Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col91))='" & _
                                        "" & _Current_Software & "' "
                            Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844)) is NULL " & _
                                " )"
                        Else
                            ' For any other source the user id is matched directly, and the
                            ' software filter is applied to the Tb20 row's own Col91.
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb_Main.ID_TbUser))=" & _Nserial
                            Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col91))='" & _
                                        "" & _Current_Software & "' "
                        End If

                        ' Limits source rows to user-owned rows of the listed types, so rows with
                        ' no decrypted Col1179 are never copied.
                        Obj._StrSql &= " AND "
                        Obj._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',Col1179)) IS NOT NULL "
                        Obj._StrSql &= " AND "
                        Obj._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',Col106)) in  ( "

                        Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)

                        Obj._StrSql &= ")"
                        Obj._StrSql &= " ) as Tb_Main on "
                        Obj._StrSql &= "Tab_parameter.Type_TbPara"
                        Obj._StrSql &= "=Tb_Main.Type_TbPara"

                        ' The target side uses the same type filter but has no software filter.
                        Obj._StrSql &= " Left Outer Join "
                        Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                    & ClsDataBase._Keys & "',Col1179))= " & _Nserial_Updated
                        Obj._StrSql &= " AND "
                        Obj._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',Col106)) in  ( "

                        Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)

                        Obj._StrSql &= ")"
                        Obj._StrSql &= " ) As Tb_Other on "

                        Obj._StrSql &= " Tab_parameter.Type_TbPara"
                        Obj._StrSql &= "=Tb_Other.Type_TbPara"

                        Obj._StrSql &= " ) as Tab_parameter "
                        ' Only target rows that already exist are touched here; missing ones are
                        ' added by the insert that follows.
                        Obj._StrSql &= " Where Tab_parameter.Id_TbPara=Col108"
                        ' This result gates the insert.
                        _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)
                    End If

                    ' A failed update ends the function with False before any insert.
                    If _Update_User_By_User = False Then
                        Exit Function
                    End If
                    ' Adds, for the target user, a copy of each source row of a listed type that
                    ' the target does not yet have, carrying the source's Id_TbMantaghe into
                    ' Col453.
                    Obj._StrSql = "insert into Tb20"
                    Obj._StrSql &= " ( Col106"
                    Obj._StrSql &= ",Col107"
                    Obj._StrSql &= ",Col1179"
                    Obj._StrSql &= ",Col453)"
                    ' Values are re-encrypted, and Col1179 gets _Nserial_Updated as a string
                    ' literal.
                    Obj._StrSql &= " Select EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Type_TbPara))"
                    Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Value_TbPara))"
                    Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "','" & _Nserial_Updated & "')"
                    Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',Id_TbMantaghe)"
                    Obj._StrSql &= " From "
                    Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"

                    ' Unlike the update, this Admin lookup has no Col91 condition, and the
                    ' non-Admin branch filters on ID_TbUser without the software check.
                    If _Nserial = -1000 Then
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179))=" & _
                            "(Select Col86 From Tb17"
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87 ))='" & _
                                        "Admin' "
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844 )) is NULL " & _
                           ")"
                    Else
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',ID_TbUser))=" & _Nserial
                    End If
                    Obj._StrSql &= " AND convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',"
                    Obj._StrSql &= "Col1179)) IS NOT NULL "
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                & ClsDataBase._Keys & "',Col106)) in ("

                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ) "
                    ' The NOT IN subquery lists the target user's existing types, so running the
                    ' copy twice does not duplicate rows. Example: if the target already has types
                    ' A and B and the source has A, B and C, only C is inserted.
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col106))  not  in "
                    Obj._StrSql &= " ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                & ClsDataBase._Keys & "',Col106)) From Tb20"
                    Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col1179))=" & _Nserial_Updated
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                & ClsDataBase._Keys & "',Col106)) in ("

                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ))"

                    Obj._StrSql &= ") as Tb20"
                    ' This insert's result is the function's return value for the first group.
                    _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)
                ' In this group the update runs whatever the cleanup deletes returned, and the
                ' insert runs only if the update succeeded.
                Case _DataType_Compare._BedehiKosor_CodePardakht, _DataType_Compare._PadashPaianKhedmat_CodePardakht,
                    _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat, _DataType_Compare._HazineSafar_CodePardakht
                    'Update Parametereha ke Mosavi dar Majbooriat Nadarand

                    Obj._StrSql = "Update Tb20"
                    Obj._StrSql &= " set Col106=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Type_TbPara))"
                    Obj._StrSql &= ",Col107=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Value_TbPara))"
                    Obj._StrSql &= " from "
                    ' Same shape as the first group's update, but each side holds only rows of one
                    ' type code, chosen below, whose decrypted Col107 is in the options list. The
                    ' join uses Tab_parameter.TypeCode instead of Type_TbPara.
                    Obj._StrSql &= "(select Tab_parameter.Type_TbPara"
                    Obj._StrSql &= "," & _Nserial_Updated & " as Id_TbUser"
                    Obj._StrSql &= ",Tb_Main.Value_TbPara as Value_TbPara"
                    Obj._StrSql &= ",Tb_Other.Id_TbPara as Id_TbPara"
                    Obj._StrSql &= " from ("
                    Obj._StrSql &= _GetString_For_Compare_Options(True, _Var_DataType_Compare)
                    Obj._StrSql &= ") as Tab_parameter left outer join "
                    Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"
                    If _Nserial = -1000 Then
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179))=(Select Col86 From Tb17"
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87))='Admin' "
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col91))='" & _Current_Software & "' "
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844)) is NULL  )"
                    Else
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb_Main.ID_TbUser))=" & _Nserial
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col91))='" & _Current_Software & "' "
                    End If
                    Obj._StrSql &= " AND "
                    Obj._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col1179)) IS NOT NULL "
                    Obj._StrSql &= " AND "
                    Obj._StrSql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col106)) = "
                    ' The Case list guarantees that exactly one of these four branches appends a
                    ' code, so the = comparison always gets a right-hand side.
                    If _Var_DataType_Compare = _DataType_Compare._BedehiKosor_CodePardakht Then
                        Obj._StrSql &= _Code218_CodePardakht_BazPardakht
                    ElseIf _Var_DataType_Compare = _DataType_Compare._HazineSafar_CodePardakht Then
                        Obj._StrSql &= _Code217_CodePardakht_Hazine_Safar
                    ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_CodePardakht Then
                        Obj._StrSql &= _Code211_CodePardakht_Padash_Paian_Khedmat
                    ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat Then
                        Obj._StrSql &= _Code210_Savabegh_Khedmat
                    End If
                    ' In this group the options list filters the value, not the type.
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col107)) in ( "

                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ) as Tb_Main on "
                    Obj._StrSql &= "Tab_parameter.TypeCode"
                    Obj._StrSql &= "=Tb_Main.Type_TbPara"

                    Obj._StrSql &= " Left Outer Join "
                    Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"
                    Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                & ClsDataBase._Keys & "',Col1179))= " & _Nserial_Updated
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col106))= "
                    ' The target side repeats the same single-code choice so that both joins cover
                    ' one type.
                    If _Var_DataType_Compare = _DataType_Compare._BedehiKosor_CodePardakht Then
                        Obj._StrSql &= _Code218_CodePardakht_BazPardakht
                    ElseIf _Var_DataType_Compare = _DataType_Compare._HazineSafar_CodePardakht Then
                        Obj._StrSql &= _Code217_CodePardakht_Hazine_Safar
                    ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_CodePardakht Then
                        Obj._StrSql &= _Code211_CodePardakht_Padash_Paian_Khedmat
                    ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat Then
                        Obj._StrSql &= _Code210_Savabegh_Khedmat
                    End If
                    Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                    & ClsDataBase._Keys & "',Col107)) in ( "

                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ) As Tb_Other on "

                    Obj._StrSql &= " Tab_parameter.TypeCode"
                    Obj._StrSql &= "=Tb_Other.Type_TbPara"

                    Obj._StrSql &= " ) as Tab_parameter "
                    Obj._StrSql &= " Where Tab_parameter.Id_TbPara=Col108"
                    ' Its result decides whether the insert runs; a False is returned as is.
                    _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)

                    ' The insert runs only when the update returned True.
                    If _Update_User_By_User = True Then
                        Obj._StrSql = "insert into Tb20"
                        Obj._StrSql &= " ( Col106"
                        Obj._StrSql &= ",Col107"
                        Obj._StrSql &= ",Col1179"
                        Obj._StrSql &= ",Col453)"
                        Obj._StrSql &= " Select EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Type_TbPara))"
                        Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max),Value_TbPara))"
                        Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "','" & _Nserial_Updated & "')"
                        Obj._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',Id_TbMantaghe)"
                        Obj._StrSql &= " From "
                        ' The source rows are read as in the first group's insert, with the same
                        ' Admin lookup and no software filter.
                        Obj._StrSql &= " ( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb20"

                        If _Nserial = -1000 Then
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1179))=" & _
                                "(Select Col86 From Tb17"
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col87 ))='" & _
                                            "Admin' "
                            Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col844 )) is NULL " & _
                               ")"
                        Else
                            Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',ID_TbUser))=" & _Nserial
                        End If
                        Obj._StrSql &= " AND convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                            & ClsDataBase._Keys & "',"
                        Obj._StrSql &= "Col1179)) IS NOT NULL "
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                    & ClsDataBase._Keys & "',Col106)) = "
                        If _Var_DataType_Compare = _DataType_Compare._BedehiKosor_CodePardakht Then
                            Obj._StrSql &= _Code218_CodePardakht_BazPardakht
                        ElseIf _Var_DataType_Compare = _DataType_Compare._HazineSafar_CodePardakht Then
                            Obj._StrSql &= _Code217_CodePardakht_Hazine_Safar
                        ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_CodePardakht Then
                            Obj._StrSql &= _Code211_CodePardakht_Padash_Paian_Khedmat
                        ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat Then
                            Obj._StrSql &= _Code210_Savabegh_Khedmat
                        End If
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                        & ClsDataBase._Keys & "',Col107)) in ( "

                        Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                        Obj._StrSql &= " ) "
                        ' The type is skipped when the target already has a row of that code whose
                        ' value is in the options list.
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',Col106))  not  in "
                        Obj._StrSql &= " ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                    & ClsDataBase._Keys & "',Col106)) From Tb20"
                        Obj._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                        & ClsDataBase._Keys & "',Col1179))=" & _Nserial_Updated
                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                                    & ClsDataBase._Keys & "',Col106)) = "

                        If _Var_DataType_Compare = _DataType_Compare._BedehiKosor_CodePardakht Then
                            Obj._StrSql &= _Code218_CodePardakht_BazPardakht
                        ElseIf _Var_DataType_Compare = _DataType_Compare._HazineSafar_CodePardakht Then
                            Obj._StrSql &= _Code217_CodePardakht_Hazine_Safar
                        ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_CodePardakht Then
                            Obj._StrSql &= _Code211_CodePardakht_Padash_Paian_Khedmat
                        ElseIf _Var_DataType_Compare = _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat Then
                            Obj._StrSql &= _Code210_Savabegh_Khedmat
                        End If

                        Obj._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" _
                                                        & ClsDataBase._Keys & "',Col107)) in ( "

                        Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                        Obj._StrSql &= " ) "

                        Obj._StrSql &= ") as Tb20"
                        ' This insert's result is the function's return value for the second
                        ' group.
                        _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)
                    End If
            End Select
            ' Every encrypted-database path ends here, so the plain-column code below runs only
            ' for other database types.
            Exit Function
        End If

        'Delete Repeated naed
        Obj._StrSql = " Delete From Tb20"
        ' Plain-column form of the duplicate cleanup: the keep set is the lowest Col108 per listed
        ' Col106 code plus the lowest Col108 per (type, user) pair among user rows.
        Obj._StrSql &= " where Col108 not in ("
        Obj._StrSql &= " Select min(Col108)  From Tb20"
        Obj._StrSql &= " group by Col106"
        Obj._StrSql &= " having Col106 = " & _Code29_Name_it
        Obj._StrSql &= " or Col106 = " & _Code196_Trans
        Obj._StrSql &= " or Col106 = " & _Code195_Saat_Vorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code225_Code_Ejra
        Obj._StrSql &= " or Col106 = " & _Code228_DateVorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code229_DarGhalebVorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code225_Code_Ejra_PardakhtHazineSafar

        Obj._StrSql &= " union "
        Obj._StrSql &= " Select min(Id_TbPara)  From ("
        Obj._StrSql &= " Select Col1179 as Id_TbUser"
        Obj._StrSql &= ",Col106 as  Type_TbPara"
        Obj._StrSql &= ",Col108 as  Id_TbPara"
        Obj._StrSql &= "  From Tb20"
        Obj._StrSql &= " where Col1179 is not NULL "
        Obj._StrSql &= " ) as tab  "
        Obj._StrSql &= " group by Type_TbPara"
        Obj._StrSql &= ",Id_TbUser"
        Obj._StrSql &= " Having Col1179 is NOT NULL )"
        ' Rows outside the keep set are deleted when they have a user, or when they have no user
        ' and carry one of the seven listed codes. Here the codes are bracketed, so all seven sit
        ' under the Col1179 IS NULL test.
        Obj._StrSql &= " and Col1179 is not NULL "
        Obj._StrSql &= " or( Col1179 is  NULL "
        Obj._StrSql &= " and (Col106 = " & _Code29_Name_it
        Obj._StrSql &= " or Col106 = " & _Code196_Trans
        Obj._StrSql &= " or Col106 = " & _Code195_Saat_Vorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code225_Code_Ejra
        Obj._StrSql &= " or Col106 = " & _Code228_DateVorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code229_DarGhalebVorod_Sabt
        Obj._StrSql &= " or Col106 = " & _Code225_Code_Ejra_PardakhtHazineSafar & "))"
        ' The result is not stored, so a failed cleanup does not stop the copy below.
        Obj._ExecuteData(_TypeDataBase.None, "", False)

        ' Reads the source user ids: the Admin row with no Col844 for -1000, otherwise the given
        ' _Nserial, both requiring Col91 to equal _Current_Software. With -1000 several rows can
        ' match, and the loop processes each in turn.
        If _Nserial = -1000 Then
            Obj._StrSql = "Select Col86 as ID_TbUser From Tb17"
            Obj._StrSql &= " where Col87 ='Admin'"
            Obj._StrSql &= " and Col844 is null "
            Obj._StrSql &= " and Col91=" & _Current_Software
        Else
            Obj._StrSql = "Select Col86 as ID_TbUser From Tb17"
            Obj._StrSql &= " where Col86=" & _Nserial
            Obj._StrSql &= " and Col91=" & _Current_Software
        End If

        Dim Tb_User As New DataTable("TbTableUser")
        ' An empty result gives the loop nothing to do, and the function returns True.
        Obj._ReadData(Tb_User, _TypeDataBase.None, "", False)

        ' Only the first group has per-row handling on this path; the other listed values do
        ' nothing here and return True.
        Select Case _Var_DataType_Compare
            Case _DataType_Compare._Form580, _DataType_Compare._BedehiKosor, _DataType_Compare._Form_Five_On, _
                             _DataType_Compare._PadashPaianKhedmat, _DataType_Compare._HazineSafar, _DataType_Compare._Calrorio

                Counter_Main_Table = 0
                ' Outer loop over source users. Both this loop and the inner one stop as soon as
                ' an execute returns False, leaving later rows unprocessed.
                While Counter_Main_Table < Tb_User.Rows.Count And _Update_User_By_User = True
                    Obj._StrSql = ""
                    ' Builds one row per parameter type with the source row (Tb_Main) and the
                    ' target row (Tb_Other) side by side. Value_TbPara and Col108 come from the
                    ' source, Id_TbPara from the target. The type filters sit in the ON clauses,
                    ' so a type missing on either side yields NULLs instead of dropping the row.
                    Obj._StrSql &= " Select "
                    ' coalesce with NULL returns Col107 unchanged, so the value is NULL exactly
                    ' when the source row is absent or holds NULL.
                    Obj._StrSql &= "coalesce( Tb_Main.Col107,NULL) as Value_TbPara"
                    Obj._StrSql &= ",Tab_parameter.Type_TbPara"
                    Obj._StrSql &= ",Tb_Main.Col1179 as Id_TbUser"
                    Obj._StrSql &= ",Tb_other.Col108 as Id_TbPara"
                    Obj._StrSql &= ",Tb_Main.Col108 as Col108"
                    Obj._StrSql &= " From ( "
                    Obj._StrSql &= _GetString_For_Compare_Options(True, _Var_DataType_Compare)
                    Obj._StrSql &= ") as Tab_parameter left outer join Tb20 as Tb_Main on "
                    Obj._StrSql &= "Tab_parameter.Type_TbPara"
                    Obj._StrSql &= "=Tb_Main.Col106"

                    Obj._StrSql &= " AND "
                    ' The user id read from Tb17 is concatenated into the SQL as it stands.
                    Obj._StrSql &= "  Tb_Main.Col1179 = " & Tb_User.Rows(Counter_Main_Table).Item("Id_TbUser")
                    Obj._StrSql &= " AND "
                    Obj._StrSql &= " Tb_Main.Col1179 IS NOT NULL "
                    Obj._StrSql &= " and Tb_Main.Col106 in ("

                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ) "

                    Obj._StrSql &= " left outer join Tb20 As Tb_Other on "

                    Obj._StrSql &= " Tab_parameter.Type_TbPara"
                    Obj._StrSql &= "=Tb_Other.Col106"

                    Obj._StrSql &= " and Tb_Other.Col1179 = " & _Nserial_Updated
                    Obj._StrSql &= " AND "
                    Obj._StrSql &= " Tb_other.Col1179 IS NOT NULL "

                    Obj._StrSql &= " and Tb_other.Col106 in ( "
                    Obj._StrSql &= _GetString_For_Compare_Options(False, _Var_DataType_Compare)
                    Obj._StrSql &= " ) "

                    Dim Tb_Parameter As New DataTable("TbTableParameter")
                    Obj._ReadData(Tb_Parameter, _TypeDataBase.None, "", False)

                    Counter_Other_Table = 0
                    While Counter_Other_Table < Tb_Parameter.Rows.Count And _Update_User_By_User = True
                        Obj._StrSql = ""
                        ' Both ids present: the target row is overwritten with the source type and
                        ' value. Example: source row Col108 12 holding '5' and target row Col108
                        ' 30 give Update Tb20 set Col106='T',Col107='5' where Col108 = 30.
                        If Not IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Id_TbPara")) And _
                            Not IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Col108")) Then

                            Obj._StrSql = " Update Tb20"
                            ' Single quotes are doubled so that a value such as it's becomes
                            ' 'it''s' inside the literal.
                            Obj._StrSql &= " set Col106='" & Replace(CStr(Tb_Parameter.Rows(Counter_Other_Table).Item("Type_TbPara")), "'", "''") & "'"

                            ' A NULL source value is written as SQL NULL rather than as text.
                            If IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Value_TbPara")) Then
                                Obj._StrSql &= ",Col107=NULL"
                            Else
                                Obj._StrSql &= ",Col107='" & Replace(CStr(Tb_Parameter.Rows(Counter_Other_Table).Item("Value_TbPara")), "'", "''") & "'"
                            End If

                            Obj._StrSql &= " where Col108 = " & Tb_Parameter.Rows(Counter_Other_Table).Item("Id_TbPara")

                        ElseIf IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Id_TbPara")) And _
                            Not IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Col108")) Then

                            ' Target missing, source present: a new row is added for
                            ' _Nserial_Updated, with _CurrentMantaghe in Col453 rather than the
                            ' source's value.
                            Obj._StrSql = "insert into Tb20"
                            Obj._StrSql &= " ( Col106"
                            Obj._StrSql &= ",Col107"
                            Obj._StrSql &= ",Col1179"
                            Obj._StrSql &= ",Col453)"
                            Obj._StrSql &= " values ( '" & Replace(CStr(Tb_Parameter.Rows(Counter_Other_Table).Item("Type_TbPara")), "'", "''") & "'"
                            Obj._StrSql &= " , " & If(IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Value_TbPara")),
                                                        "NULL",
                                                        "'" & Replace(CStr(Tb_Parameter.Rows(Counter_Other_Table).Item("Value_TbPara")), "'", "''") & "'")

                            Obj._StrSql &= "," & _Nserial_Updated
                            Obj._StrSql &= "," & _CurrentMantaghe & ")"


                        ElseIf Not IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Id_TbPara")) And _
                            IsDBNull(Tb_Parameter.Rows(Counter_Other_Table).Item("Col108")) Then

                            ' Target present, source missing: the target's row is removed, so the
                            ' target does not keep a listed type that the source lacks.
                            Obj._StrSql = " Delete From Tb20"
                            Obj._StrSql &= " where Col108 = " & Tb_Parameter.Rows(Counter_Other_Table).Item("Id_TbPara")

                        End If
                        ' When neither side has a row, _StrSql is still empty from the reset above
                        ' and no statement runs.
                        If Obj._StrSql <> "" Then _Update_User_By_User = Obj._ExecuteData(_TypeDataBase.None, "", False)
                        ' Advances to the next parameter type for the same source user.
                        Counter_Other_Table += 1
                    End While
                    ' Advances to the next source user, reading a fresh Tb_Parameter for it.
                    Counter_Main_Table += 1
                End While

            ' No per-row handling runs for this value on this path; the function returns True
            ' after the cleanup.
            Case _DataType_Compare._BedehiKosor_CodePardakht

            ' These values likewise end here with only the duplicate cleanup done.
            Case _DataType_Compare._PadashPaianKhedmat_CodePardakht, _DataType_Compare._PadashPaianKhedmat_SavabeghKhedmat, _
                                _DataType_Compare._HazineSafar_CodePardakht

        End Select

    End Function

End Class
