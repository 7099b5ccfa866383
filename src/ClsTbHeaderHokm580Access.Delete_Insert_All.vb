' Deletes rows from Tb85 and copies its rows under a new Col1456 value. Each method builds one SQL
' string on a fresh ClsDataBase and runs it with _ExecuteData. When ClsGlobal._Current_DataBase is
' Network or Local_SqlExperss, Col1455 and Col1456 are matched through DecryptByPassPhrase with
' _Keys, and new Col1456 values go through ClsGlobal._GetString_EncryptByPassPhrase; otherwise the
' columns are compared as stored. Rows with a NULL Col1456 under one Col1455 value are what
' _Insert_All_Version copies and _Delete_Prs removes, while _Delete_TbH580 and _Delete_Version
' remove rows by Col1456.
Imports misarel.ClsDataBase

Partial Public Class ClsTbHeaderHokm580Access

    ''' <summary>
    ''' Removes the rows whose Col1454 equals NSerial, compared unencrypted whatever the database
    ''' type. On any exception the message is shown, and Return Nothing in a Boolean function yields
    ''' False.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim _BD As New ClsDataBase

            _BD._StrSql = " Delete From Tb85 Where Col1454  = " & NSerial

            Return _BD._ExecuteData(ClsGlobal._TypeDataBase.None)
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "خطا در حذف اطلاعات")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes the NULL-Col1456 rows of one Col1455 value, running against the given database type
    ''' and path rather than always the current one.
    ''' </summary>
    Public Function _Delete_Prs(ByVal Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bd As New ClsDataBase

        With _Bd
            ._StrSql &= " Delete From Tb85"

            ' The decrypting comparison is used only when no explicit target is passed and the
            ' current database is Network or Local_SqlExperss. Passing any other
            ' _Var_TypeDataBase, such as Transfer with a path, forces the plain Col1455 and
            ' Col1456 tests.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1455", "ID_TbPrs")

                ' IS NULL is tested on the decrypted Col1456, so only rows without a Col1456 are
                ' removed, and rows copied under a Col1456 by _Insert_All_Version stay.
                ._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col1456)) IS NULL "
            Else
                ._StrSql &= " Where Col1455=@ID_TbPrs"
                ._StrSql &= " and Col1456 IS NULL "
            End If
        End With

        With _Bd
            ' The parameter is added after either branch because both conditions reference
            ' @ID_TbPrs.
            ._lstParameterName.Add("@ID_TbPrs")
            ._lstParameterValue.Add(Nserial)
        End With

        Return _Bd._ExecuteData(_Var_TypeDataBase, _StrPath)
    End Function

    ''' <summary>
    ''' Removes every row carrying the given Col1456 value, decrypting the column first on Network
    ''' or Local_SqlExperss.
    ''' </summary>
    Public Function _Delete_TbH580(ByVal NSerial As Long) As Boolean
        Try
            Dim _BD As New ClsDataBase

            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                _BD._StrSql = " Delete From Tb85 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col1456))= " & NSerial
            Else
                _BD._StrSql = " Delete From Tb85 Where Col1456  = " & NSerial
            End If

            Return _BD._ExecuteData(ClsGlobal._TypeDataBase.None)
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "خطا در حذف اطلاعات")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes rows whose Col1456 is set but is not among Tb69.Col744. For example, with Tb69
    ''' holding 5 and 9, a row with Col1456 7 is deleted, while rows with 5 or NULL survive because
    ''' of the IS NOT NULL test.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bd As New ClsDataBase

        With _Bd
            ._StrSql &= " Delete From Tb85"

            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ._StrSql &= " Where convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col1456"
                ._StrSql &= ")) Not in(Select Col744 From Tb69"
                ._StrSql &= " ) And convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col1456))  Is  NOT NULL"
            Else
                ._StrSql &= " Where Col1456"
                ._StrSql &= " Not in(Select Col744 From Tb69"
                ._StrSql &= " ) And Col1456  Is  NOT NULL"
            End If
        End With
        Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function

    ''' <summary>
    ''' Removes the rows of one Col1455 value except those whose Col1454 appears in _lst.
    ''' </summary>
    Public Function _Delete_List(ByVal _lst As List(Of Long), ByVal _Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bd As New ClsDataBase
        Dim i As Integer

        With _Bd
            ._StrSql &= " Delete From Tb85"

            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1455", "ID_TbPrs")
            Else
                ._StrSql &= " Where Col1455=@ID_TbPrs"
            End If
        End With

        With _Bd
            ._lstParameterName.Add("@ID_TbPrs")
            ._lstParameterValue.Add(_Nserial)
        End With

        ' An empty list returns early with only the Col1455 condition, so every row for that value
        ' is deleted.
        If _lst.Count = 0 Then Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.None)
        With _Bd
            ' The list is written into the SQL as literals: {3, 7} becomes " and Col1454 not in
            ' (3,7 ) ", with the first item added before the loop so that commas go only between
            ' items.
            ._StrSql &= " and Col1454 not in ("

            If _lst.Count <> 0 Then
                ._StrSql &= _lst.Item(0)
            End If
            For i = 1 To _lst.Count - 1
                ._StrSql &= "," & _lst.Item(i)
            Next
            ._StrSql &= " ) "
        End With
        Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function

    Public Function _Delete_All_Transfer(ByVal _strPath As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As Boolean
        Dim _Bd As New ClsDataBase

        With _Bd
            ._StrSql &= " Delete From Tb85"

            ' This runs against the transfer database at _strPath and removes rows whose
            ' Col1455 no longer matches any Col170 in Tb22. Col1455 is compared as stored, since
            ' _Insert with a named target writes plain values.
            ._StrSql &= " Where Col1455"
            ._StrSql &= " not in ( Select Col170 From "
            ._StrSql &= "Tb22)"
        End With

        Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath)
    End Function

    ''' <summary>
    ''' Duplicates Tb85 rows, giving each copy _Nserial_Insert as its Col1456.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Dim _Bd As New ClsDataBase

        With _Bd
            ._StrSql = "Insert Into Tb85 ( "
            ' The same column list from ClsTbHeaderHokm580Data._GetSqlCommand serves both the
            ' insert and the select, so the columns line up one to one. Col1456 is appended last
            ' on both sides and filled with the new value instead of the source column.
            ._StrSql &= ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & ",Col1456 )"

            ._StrSql &= " Select " & ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)

            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The new Col1456 is built by ClsGlobal._GetString_EncryptByPassPhrase rather than
                ' written as a bare literal, in line with the DecryptByPassPhrase reads of Col1456
                ' in this class.
                ._StrSql &= "," & ClsGlobal._GetString_EncryptByPassPhrase("", _Nserial_Insert, ClsGlobal._TypeItem._Insert_Value) & " From "
                ._StrSql &= "Tb85"
                ' A value of -1 drops the filter and adds no parameter, so every Tb85 row is
                ' copied. For example, _Nserial_Select 4 with _Nserial_Insert 8 copies the rows
                ' having Col1456 4 as new rows with Col1456 8.
                If _Nserial_Select <> -1 Then
                    ._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1456", "ID_TbH580")
                    ._lstParameterName.Add("@ID_TbH580")
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            Else
                ._StrSql &= "," & _Nserial_Insert & " From "
                ._StrSql &= "Tb85"
                If _Nserial_Select <> -1 Then
                    ._StrSql &= " where Col1456=@ID_TbH580"
                    ._lstParameterName.Add("@ID_TbH580")
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            End If
        End With

        Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function

    ''' <summary>
    ''' Copies the NULL-Col1456 rows of Col1455 = _Nserial_Select into new rows with Col1456 =
    ''' _Nserial_Insert; here _Nserial_Select is a Col1455 value, not a Col1456 one.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bd As New ClsDataBase

        With _Bd
            ._StrSql = "Insert Into Tb85 ( "
            ._StrSql &= ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & ",Col1456 )"

            ._StrSql &= " Select " & ClsTbHeaderHokm580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)

            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ._StrSql &= "," & ClsGlobal._GetString_EncryptByPassPhrase("", _Nserial_Insert, ClsGlobal._TypeItem._Insert_Value) & " From "
                ._StrSql &= "Tb85"
                ' With -1 both conditions are dropped, so every row is copied, including rows that
                ' already have a Col1456.
                If _Nserial_Select <> -1 Then
                    ._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1455", "ID_TbPrs")
                    ._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col1456)) is NULL "
                    ._lstParameterName.Add("@ID_TbPrs")
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            Else
                ._StrSql &= "," & _Nserial_Insert & " From "
                ._StrSql &= "Tb85"
                If _Nserial_Select <> -1 Then
                    ._StrSql &= " where Col1455=@ID_TbPrs"
                    ._StrSql &= " and Col1456 is NULL "
                    ._lstParameterName.Add("@ID_TbPrs")
                    ._lstParameterValue.Add(_Nserial_Select)
                End If
            End If
        End With

        Return _Bd._ExecuteData(ClsGlobal._TypeDataBase.None)
    End Function

End Class
