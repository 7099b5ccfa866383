' Ensures that table Tb70 exists with the layout expected for the chosen database type, and then
' normalizes two of its text columns. A probe `Select * from Tb70` decides the path. If the probe
' fails, the table is created. If it succeeds, each column reported by
' `ClsTbReshteShoghliData._AddColumns` is probed, then altered or added. On the two server types,
' a table still holding non-varbinary columns is instead converted through `Temp_Tb70` and
' `_Modify_Table`. The shared `DbI._StrSql` is rewritten before every `_ExecuteDatabase` call, and
' `Flag` carries the success of the latest step into the final update and the return value.
Imports System.Data.OleDb
Partial Public Class FrmUpdateDataBase
    Inherits Form

#Region "Alter DataBase('Table70 ')"

    ''' <summary>
    ''' Returns True only when the last executed statement succeeded. A None type means
    ''' `ClsGlobal._Current_DataBase`, and `_strPath` is passed through unchanged to every database
    ''' call.
    ''' </summary>
    Public Shared Function _Alter_ClsTbReshteShoghli(Optional ByVal _Var_Type_DataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                                                     Optional ByVal _strPath As String = "") As Boolean

        Dim ClsTbReshteShoghliData As ClsTbReshteShoghliData = Nothing
        Dim DbI As ClsDataBase
        ClsTbReshteShoghliData = New ClsTbReshteShoghliData
        DbI = New ClsDataBase
        Dim Flag As Boolean


        ' For Calrorio_Send the table is dropped first, so the probe below fails and the plain-type
        ' branch rebuilds Tb70 from an empty state.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            DbI._StrSql = "Drop Table Tb70"

            Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                 ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If
        DbI._StrSql = "Select * from Tb70"

        ' The result of this probe is the branch key for what follows: False means Tb70 is missing
        ' or unreadable, so it is created, and True means it exists, so its columns are checked.
        Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                            ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        ' From here on the type is concrete, so the later `IIf` fallbacks to the current database
        ' no longer change anything.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.None Then
            _Var_Type_DataBase = ClsGlobal._Current_DataBase
        End If
        ' Network and Local_SqlExperss keep the data columns as `varbinary(max)`, matching the
        ' `EncryptByPassPhrase` update at the end. Every other type uses plain
        ' `nvarchar`/`numeric` columns.
        If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or
              _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            If Flag = False Then
                DbI._StrSql = " create Table Tb70 ( "
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network,
                         ClsGlobal._TypeDataBase.Local_SqlExperss
                        DbI._StrSql &= "Col302 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local,
                        ClsGlobal._TypeDataBase.Transfer,
                        ClsGlobal._TypeDataBase.Calrorio_Send,
                        ClsGlobal._TypeDataBase.Calrorio_Receive
                        DbI._StrSql &= "Col302 bigint identity(1,1) primary key,"

                End Select

                ' All three data columns are created as nullable `varbinary(max)` because their
                ' contents are written encrypted on these server types.
                DbI._StrSql &= "Col304 varbinary(max) Null,"
                DbI._StrSql &= "Col305 varbinary(max) Null,"
                DbI._StrSql &= "Col2123 varbinary(max) Null) "

                Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                    ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            Else
                ' Lists every non-key column of Tb70 with its type, read from the
                ' INFORMATION_SCHEMA of the database named "misarele" plus
                ' ClsGlobal._CurrentMantaghe.
                DbI._StrSql = "select COLUMN_NAME , DATA_TYPE from" &
                            "[misarele" & ClsGlobal._CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                DbI._StrSql &= " where TABLE_NAME ='Tb70'"
                DbI._StrSql &= " and COLUMN_NAME <>'Col302'"
                Dim DtTemp As DataTable = New DataTable("Tb70")
                DbI._ReadData(DtTemp, _Var_Type_DataBase, _strPath)
                Dim DvTemp As New DataView
                DvTemp.Table = DtTemp
                ' Any remaining row is a non-key column that is not yet `varbinary`, meaning the
                ' table still has the plain layout and must be converted. For example, `Col305`
                ' stored as `numeric` passes this filter.
                DvTemp.RowFilter = "DATA_TYPE<>'varbinary'"
                If Not DvTemp.Count = 0 Then
                    Dim list As List(Of String) = New List(Of String)
                    For Each row As DataRowView In DvTemp
                        If Not IsNothing(row) Then
                            ' Collects the names of the unconverted columns to hand to
                            ' `_Modify_Table` together with the schema rows.
                            list.Add(row.Item("COLUMN_NAME"))
                        End If
                    Next
                    ' `Temp_Tb70` mirrors the plain layout, including a non-identity `Col302`, so
                    ' that existing key values can be kept during the conversion.
                    DbI._StrSql = " create Table Temp_Tb70 ( "

                    DbI._StrSql &= "Col302 numeric(18,0) ,"

                    DbI._StrSql &= "Col305 numeric(18,0) null,"
                    DbI._StrSql &= "Col304 nvarchar(4000) null,"
                    DbI._StrSql &= "Col2123 nvarchar(4000) null   ) "
                    If _
                        DbI._ExecuteDatabase(_Var_Type_DataBase, _strPath) Then
                        ' The conversion result becomes this function's result, and the column
                        ' loop and final update below are skipped.
                        Return _Modify_Table("Tb70", "Col302", DvTemp.Table, list, _Var_Type_DataBase, _strPath)
                    Else
                        ' If creating the temporary table failed, a drop is attempted. Either
                        ' outcome returns `Nothing`, which for a Boolean function means False.
                        DbI._StrSql = " Drop Table Temp_Tb70"
                        If DbI._ExecuteDatabase(_Var_Type_DataBase, _strPath) Then
                            Return Nothing
                        Else
                            Return Nothing
                        End If
                    End If

                End If
                Dim I As Integer = 0
                ' The loop ends at the first failed step because `Flag` is part of the condition.
                ' Columns for which `_AddColumns` returns Nothing are passed over without touching
                ' `Flag`.
                Do While I < ClsTbReshteShoghliData.Columns.Count And Flag
                    If Not IsNothing(ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName)) Then

                        ' Probes a single column: success means it exists and should be altered,
                        ' failure means it must be added. Server types use `Add`, while the others
                        ' use `Add Column`.
                        DbI._StrSql = "Select " & ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName) & " From Tb70"

                        Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                        DbI._StrSql = " Alter Table Tb70" & IIf(Flag, " alter Column ", IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName)

                        Select Case ClsTbReshteShoghliData.Columns(I).ColumnName
                            Case "ID_TbReshteShoghli"
                                Select Case _Var_Type_DataBase
                                    Case ClsGlobal._TypeDataBase.Network,
                                         ClsGlobal._TypeDataBase.Local_SqlExperss
                                        ' The Send type gets a bare `bigint` key without identity.
                                        ' The ID column is never executed, though, because of the
                                        ' check below.
                                        DbI._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Local,
                                          ClsGlobal._TypeDataBase.Transfer,
                                          ClsGlobal._TypeDataBase.Calrorio_Send,
                                          ClsGlobal._TypeDataBase.Calrorio_Receive
                                        DbI._StrSql &= " bigint identity(1,1) primary key "
                                    Case ClsGlobal._TypeDataBase.Send
                                        DbI._StrSql &= " bigint "
                                End Select
                            Case Else
                                ' Every non-ID column on a server type is given the
                                ' `varbinary(max) Null` type, whether it is being altered or
                                ' added.
                                DbI._StrSql &= " varbinary(max) Null "

                        End Select
                        ' The key column is never altered or added, since changing a primary key
                        ' identity in place would fail. `Flag` is forced to True so the loop
                        ' continues.
                        If Not ClsTbReshteShoghliData.Columns(I).ColumnName.ToLower = "ID_TbReshteShoghli".ToLower Then
                            Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                     ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        Else
                            Flag = True
                        End If

                    End If
                    ' Comparing a Boolean with `Nothing` is the same as comparing with False, so
                    ' the message appears after any failed step, and the loop then exits on its
                    ' next check.
                    If Flag = Nothing Then
                        MsgBox("خطا در به روزرسانی اطلاعات رسته های شغلیجاری دستگاه ")
                    End If
                    I += 1
                Loop
            End If
        Else
            If Flag = False Then
                DbI._StrSql = "Create Table Tb70("
                Select Case _Var_Type_DataBase
                    Case ClsGlobal._TypeDataBase.Network,
                        ClsGlobal._TypeDataBase.Local_SqlExperss
                        DbI._StrSql &= "Col302 numeric(18,0) identity(1,1) primary key,"
                    Case ClsGlobal._TypeDataBase.Local,
                        ClsGlobal._TypeDataBase.Transfer,
                        ClsGlobal._TypeDataBase.Calrorio_Send,
                        ClsGlobal._TypeDataBase.Calrorio_Receive
                        DbI._StrSql &= "Col302 bigint identity(1,1) primary key,"

                End Select

                ' Plain layout: the two text columns are `nvarchar(4000)` and the numeric column
                ' is `numeric(18,0)`, the same types as `Temp_Tb70` above.
                DbI._StrSql &= "Col304 nvarchar(4000) null,"
                DbI._StrSql &= "Col305 numeric(18,0) null,"
                DbI._StrSql &= "Col2123 nvarchar(4000) null) "

                Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None,
                                   ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

            Else
                Dim I As Integer = 0
                Do While I < ClsTbReshteShoghliData.Columns.Count And Flag


                    If Not IsNothing(ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName)) Then

                        DbI._StrSql = "Select " & ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName) & " From Tb70"

                        Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)

                        DbI._StrSql = " Alter Table Tb70" & IIf(Flag, " alter Column ", _
                                                            IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbReshteShoghliData._AddColumns(ClsTbReshteShoghliData.Columns(I).ColumnName)

                        ' Only these three column names receive a type. A name not listed here
                        ' would leave the `Alter` statement without a type.
                        Select Case ClsTbReshteShoghliData.Columns(I).ColumnName
                            Case "Code_TbReshteShoghli"
                                DbI._StrSql &= " numeric(18,0) null "
                            Case "Name_TbReshteShoghli", _
                            "Index_TbReshteShoghli"
                                DbI._StrSql &= " nvarchar(4000) null "

                        End Select

                        If Not ClsTbReshteShoghliData.Columns(I).ColumnName.ToLower = "ID_TbReshteShoghli".ToLower Then
                            Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
                        Else
                            Flag = True
                        End If
                    End If

                    If Flag = Nothing Then
                        MsgBox("خطا در به روزرسانی اطلاعات رسته های شغلی جاری دستگاه ")
                    End If

                    I += 1
                Loop
            End If
        End If
        ' Runs whenever the table now exists, whether it was just created, successfully altered,
        ' or already matched. It has no Where clause, so it rewrites every row.
        If Flag Then
            DbI._StrSql = " Update Tb70 Set "
            If _Var_Type_DataBase = ClsGlobal._TypeDataBase.Network Or _Var_Type_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                ' Each value is decrypted to text, its yeh and kaf letter forms are swapped to the
                ' chosen variants, and it is re-encrypted with the same pass phrase. For example,
                ' a stored `ك` comes back as `ک`.
                DbI._StrSql &= "Col304=EncryptByPassPhrase('" & ClsDataBase._Keys & "',replace(replace(convert(nvarchar(max), convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col304))),'ی','ي'),'ك','ک')),"

                DbI._StrSql &= "Col2123=EncryptByPassPhrase('" & ClsDataBase._Keys & "',replace(replace(convert(nvarchar(max),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2123))),'ی','ي'),'ك','ک'))"
            Else
                ' Non-server types hold plain text, so the same two letter replacements are
                ' applied directly.
                DbI._StrSql &= "Col304=replace(replace(Col304,'ی','ي'),'ك','ک'),"
                DbI._StrSql &= "Col2123=replace(replace(Col2123,'ی','ي'),'ك','ک')"
            End If
            Flag = DbI._ExecuteDatabase(IIf(_Var_Type_DataBase = ClsGlobal._TypeDataBase.None, ClsGlobal._Current_DataBase, _Var_Type_DataBase), _strPath)
        End If

        ' If the update ran, its success decides the result. Otherwise the result is that of the
        ' last failed step.
        Return Flag

    End Function
#End Region


End Class
