Public Class ClsTbMasolOkBedehiOKosorAccess
    '****************** ByCode
    Public Function _Search( _
                           ByVal _info As ClsTbMasolOkBedehiOKosorData.infoTable _
                           ) As ClsTbMasolOkBedehiOKosorData
        Dim Obj_DB As New ClsDataBase
        Dim Str_Where As String = String.Empty
        ' FlgWhere records whether a condition has already been written, so later conditions know
        ' to prepend " and " and the Where keyword is added only when at least one filter exists.
        Dim FlgWhere As Boolean = False
        With _info
            ' Only these two database types take the pass-phrase path; every other type falls to
            ' the plain branch below.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The column list is requested in the decrypt form so that it matches the
                ' decrypting Where fragments built in this branch.
                Obj_DB._StrSql = " Select " & ClsTbMasolOkBedehiOKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb57"
                If ._Post <> String.Empty Then
                    FlgWhere = True
                    ' The decrypt helper builds the Col615 condition, which must refer to @Post
                    ' because the value is bound only through the parameter added below.
                    Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col615", "Post", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgWhere Then Str_Where &= " and "
                    FlgWhere = True
                    Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col614", "Name_Family", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                ' Type is skipped when it equals Nothing, so the default value of its type is
                ' treated as no filter and cannot be searched for.
                If ._Type <> Nothing Then
                    If FlgWhere Then Str_Where &= " and "
                    FlgWhere = True
                    Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col616", "Type", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            Else
                ' Plain path: columns are selected by caption and conditions compare the stored
                ' values directly.
                Obj_DB._StrSql = " Select " & ClsTbMasolOkBedehiOKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb57"
                If ._Post <> String.Empty Then
                    FlgWhere = True
                    ' With Post "A" and Type set but no Name_Family, this branch yields
                    ' "Col615=@Post and Col616=@Type".
                    Str_Where &= "Col615=@Post"
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgWhere Then Str_Where &= " and "
                    FlgWhere = True
                    Str_Where &= "Col614=@Name_Family"
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                If ._Type <> Nothing Then
                    If FlgWhere Then Str_Where &= " and "
                    FlgWhere = True
                    Str_Where &= "Col616=@Type"
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            End If

            ' The ID condition sits outside both branches, so Col617 is compared directly on every
            ' database type. An ID equal to its default adds no filter.
            If ._ID_TbMasolOkBedehiOKosor <> Nothing Then
                If FlgWhere Then Str_Where &= " and "
                FlgWhere = True
                Str_Where &= "Col617=@ID_TbMasolOkBedehiOKosor"
                Obj_DB._lstParameterName.Add("@ID_TbMasolOkBedehiOKosor")
                Obj_DB._lstParameterValue.Add(._ID_TbMasolOkBedehiOKosor)
            End If

            ' With no filters set, the command stays a bare Select and returns every row of Tb57.
            If FlgWhere Then Obj_DB._StrSql &= " Where " & Str_Where
        End With
        ' The new ClsTbMasolOkBedehiOKosorData object is passed to _ReadData as the target for the
        ' rows that are read, and _ReadData's result is returned.
        Return Obj_DB._ReadData(New ClsTbMasolOkBedehiOKosorData, ClsGlobal._TypeDataBase.None, "", False)
    End Function
    '****************** insert
    Public Function _Insert( _
                           ByVal _info As ClsTbMasolOkBedehiOKosorData.infoTable _
                           ) As Long
        Dim Obj_DB As New ClsDataBase
        Obj_DB._StrSql = "Insert Into Tb57 ( "
        Dim Str_Field As String = String.Empty
        Dim Str_Value As String = String.Empty
        ' FlgField decides whether a comma must precede the next column and value, keeping the
        ' field list and value list the same length and in the same order.
        Dim FlgField As Boolean = False
        With _info
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._Post <> String.Empty Then
                    FlgField = True
                    Str_Field &= "Col615"
                    ' On the pass-phrase path the value placeholder is wrapped by the encrypt
                    ' helper, so the text inserted into Col615 is built from @Post inside the
                    ' command rather than sent as it is.
                    Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Post", "Post", ClsGlobal._TypeItem._Insert_Value)
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgField Then
                        Str_Field &= ","
                        Str_Value &= ","
                    End If
                    FlgField = True
                    Str_Field &= "Col614"
                    Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Name_Family", "Name_Family", ClsGlobal._TypeItem._Insert_Value)
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                If ._Type <> Nothing Then
                    If FlgField Then
                        Str_Field &= ","
                        Str_Value &= ","
                    End If
                    FlgField = True
                    Str_Field &= "Col616"
                    Str_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Type", "Type", ClsGlobal._TypeItem._Insert_Value)
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            Else
                ' The plain path also writes Col617 when an ID is given. The pass-phrase path
                ' never inserts an ID value.
                If ._Post <> String.Empty Then
                    FlgField = True
                    Str_Field &= "Col615"
                    Str_Value &= "@Post"
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                ' Col617 is written second here, between Col615 and Col614. The parameter lists
                ' follow the same order, so the order of these blocks must not be swapped without
                ' moving the parameters with them.
                If ._ID_TbMasolOkBedehiOKosor <> Nothing Then
                    If FlgField Then
                        Str_Field &= ","
                        Str_Value &= ","
                    End If
                    FlgField = True
                    Str_Field &= "Col617"
                    Str_Value &= "@ID_TbMasolOkBedehiOKosor"
                    Obj_DB._lstParameterName.Add("@ID_TbMasolOkBedehiOKosor")
                    Obj_DB._lstParameterValue.Add(._ID_TbMasolOkBedehiOKosor)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgField Then
                        Str_Field &= ","
                        Str_Value &= ","
                    End If
                    FlgField = True
                    Str_Field &= "Col614"
                    Str_Value &= "@Name_Family"
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                If ._Type <> Nothing Then
                    If FlgField Then
                        Str_Field &= ","
                        Str_Value &= ","
                    End If
                    FlgField = True
                    Str_Field &= "Col616"
                    Str_Value &= "@Type"
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            End If
        End With
        ' With Post and Type set on the plain path, the command becomes "Insert Into Tb57 (
        ' Col615,Col616 ) Values ( @Post,@Type)".
        If FlgField Then Obj_DB._StrSql &= Str_Field & " ) Values ( " & Str_Value & ")"
        ' The Long result of _InsertData is returned to the caller unchanged.
        Return Obj_DB._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    Public Function _Update( _
                      ByVal _info As ClsTbMasolOkBedehiOKosorData.infoTable _
                      ) As Boolean
        Dim Obj_DB As New ClsDataBase
        ' Set pairs are appended straight onto the command text, so FlgField alone decides whether
        ' a comma separates them.
        Obj_DB._StrSql = "Update Tb57 Set "
        Dim FlgField As Boolean = False
        With _info
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._Post <> String.Empty Then
                    FlgField = True
                    ' The encrypt helper produces the whole Col615 assignment, which must use
                    ' @Post for the value pushed next.
                    Obj_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col615", "Post", ClsGlobal._TypeItem._Update_Value)
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgField Then Obj_DB._StrSql &= ","
                    FlgField = True
                    Obj_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col614", "Name_Family", ClsGlobal._TypeItem._Update_Value)
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                ' As in search and insert, a Type equal to Nothing leaves Col616 unchanged.
                If ._Type <> Nothing Then
                    If FlgField Then Obj_DB._StrSql &= ","
                    FlgField = True
                    Obj_DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col616", "Type", ClsGlobal._TypeItem._Update_Value)
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            Else
                ' Plain path: each set field becomes a column=@name assignment, in the order Post,
                ' Name_Family, Type.
                If ._Post <> String.Empty Then
                    FlgField = True
                    Obj_DB._StrSql &= "Col615=@Post"
                    Obj_DB._lstParameterName.Add("@Post")
                    Obj_DB._lstParameterValue.Add(._Post)
                End If
                If ._Name_Family <> String.Empty Then
                    If FlgField Then Obj_DB._StrSql &= ","
                    FlgField = True
                    Obj_DB._StrSql &= "Col614=@Name_Family"
                    Obj_DB._lstParameterName.Add("@Name_Family")
                    Obj_DB._lstParameterValue.Add(._Name_Family)
                End If
                If ._Type <> Nothing Then
                    If FlgField Then Obj_DB._StrSql &= ","
                    FlgField = True
                    Obj_DB._StrSql &= "Col616=@Type"
                    Obj_DB._lstParameterName.Add("@Type")
                    Obj_DB._lstParameterValue.Add(._Type)
                End If
            End If

            ' The Where clause and the ID parameter are added only when at least one column is
            ' assigned. Otherwise no command runs, and the function ends without a Return, giving
            ' False, the Boolean default.
            If FlgField Then
                ' The ID is bound even when it equals its default, so an unset ID targets the rows
                ' whose Col617 holds that default value.
                Obj_DB._StrSql &= " Where Col617=@ID_TbMasolOkBedehiOKosor"
                Obj_DB._lstParameterName.Add("@ID_TbMasolOkBedehiOKosor")
                Obj_DB._lstParameterValue.Add(._ID_TbMasolOkBedehiOKosor)
                ' The result of _ExecuteData is what tells the caller whether the update was run.
                Return Obj_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
    End Function

    Public Function _Delete( _
                          ByVal _ID_TbMasolOkBedehiOKosor As Long _
                          ) As Boolean

        Dim Obj_DB As New ClsDataBase
        Obj_DB._StrSql = "Delete From Tb57"
        ' Only rows whose Col617 equals the given ID are removed. The ID is passed as a parameter,
        ' not pasted into the text.
        Obj_DB._StrSql &= " Where Col617=@ID_TbMasolOkBedehiOKosor"
        Obj_DB._lstParameterName.Add("@ID_TbMasolOkBedehiOKosor")
        Obj_DB._lstParameterValue.Add(_ID_TbMasolOkBedehiOKosor)
        Return Obj_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Public Function _Delete_All() As Boolean
        Dim Obj_DB As New ClsDataBase
        ' Without a Where clause, this removes every row of Tb57 and needs no parameters.
        Obj_DB._StrSql = "Delete From Tb57"
        Return Obj_DB._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function
End Class
