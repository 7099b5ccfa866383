''' <summary>
''' Reads and writes Tb68 rows through ClsDataBase. Each method builds its own SQL text, fills a
''' parallel pair of parameter-name and parameter-value lists, and then makes one call to _ReadData,
''' _InsertData or _ExecuteData. The search methods turn every filled-in field of an InfoTable into
''' an equality test joined with "and"; _SearchView also joins Tb66 so that its columns can be
''' filtered. Insert and update write a field when it holds a value or when its _Update_ flag asks
''' for it, so empty values can be stored on purpose. Col737 picks the row for update and delete,
''' while Col738 groups rows for _Delete_All and links to Tb66.
''' </summary>
Public Class ClsTbIfReportAccess
    Public Function _Search(ByVal _info As ClsTbIfReportData.InfoTable, _
                            Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbIfReportData

        Dim _ObjDB As New ClsDataBase
        ' The select list comes from the same class whose new instance is handed to _ReadData at
        ' the end.
        _ObjDB._StrSql = " Select " & ClsTbIfReportData._GetSqlCommand() & " From Tb68"

        Dim _StrTemp As String = String.Empty
        Dim _blnFlag As Boolean = False

        With _info
            If ._CodeIF <> Nothing Then
                _blnFlag = True
                _StrTemp &= "Col739=@Col739"

                _ObjDB._lstParameterName.Add("@Col739")
                _ObjDB._lstParameterValue.Add(._CodeIF)
            End If

            ' _Id_TbIfReport filters on Col737, the same key that _Update and _Delete match on.
            If ._Id_TbIfReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col737=@Col737"

                _ObjDB._lstParameterName.Add("@Col737")
                _ObjDB._lstParameterValue.Add(._Id_TbIfReport)
            End If

            If ._Id_TbTablesReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col738=@Col738"

                _ObjDB._lstParameterName.Add("@Col738")
                _ObjDB._lstParameterValue.Add(._Id_TbTablesReport)
            End If

            If ._CodeColumns <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col736=@Col736"

                _ObjDB._lstParameterName.Add("@Col736")
                _ObjDB._lstParameterValue.Add(._CodeColumns)
            End If

            ' This is compared with 0 instead of Nothing; for a numeric field the two tests behave
            ' the same.
            If ._TypeConnection_TbIfReport <> 0 Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col741=@Col741"

                _ObjDB._lstParameterName.Add("@Col741")
                _ObjDB._lstParameterValue.Add(._TypeConnection_TbIfReport)
            End If

            ' String filters are tested against String.Empty; in VB a Nothing string also compares
            ' equal to it, so both are skipped.
            If ._Values_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col740=@Col740"

                _ObjDB._lstParameterName.Add("@Col740")
                _ObjDB._lstParameterValue.Add(._Values_TbIfReport)
            End If

            If ._AfterParantez_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col743=@Col743"

                _ObjDB._lstParameterName.Add("@Col743")
                _ObjDB._lstParameterValue.Add(._AfterParantez_TbIfReport)
            End If

            If ._BeforeParantez_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Col742=@Col742"

                _ObjDB._lstParameterName.Add("@Col742")
                _ObjDB._lstParameterValue.Add(._BeforeParantez_TbIfReport)
            End If

            ' The Where clause is added only when at least one filter was set; otherwise every
            ' Tb68 row is read.
            If _blnFlag = True Then
                _ObjDB._StrSql &= " Where " & _StrTemp
            End If
            ' The database type and path pass straight through from the optional arguments, which
            ' default to None and an empty path.
            Return _ObjDB._ReadData(New ClsTbIfReportData, _Var_TypeDataBase, _StrPath, False) 'نتیجه بازگشت داده
        End With
    End Function
    ''' <summary>
    ''' Same as _Search, but joined with Tb66 so filters can also use Tb66's Col728, Col730 and
    ''' Col731. The inner join drops Tb68 rows whose Col738 has no matching Tb66.Col729.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbIfReportView.InfoTable, _
                                Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbIfReportView

        ' The filters follow the same skip-on-Nothing and " and "-joining rules as _Search. Every
        ' test names its table explicitly because both Tb68 and Tb66 are in the FROM clause.
        ' Example: setting only _CodeTables = 2 gives " Where Tb66.Col728=@Col728".
        Dim _ObjDB As New ClsDataBase
        _ObjDB._StrSql = " Select " & ClsTbIfReportView._GetSqlCommand() & " From Tb68"
        ' Because this is an inner join, a Tb68 row appears once for each Tb66 row whose Col729
        ' equals its Col738.
        _ObjDB._StrSql &= " Inner join Tb66 on "
        _ObjDB._StrSql &= "Tb66.Col729="
        _ObjDB._StrSql &= "Tb68.Col738"

        Dim _StrTemp As String = String.Empty
        Dim _blnFlag As Boolean = False

        With _info
            If ._CodeIf <> Nothing Then
                _blnFlag = True
                _StrTemp &= "Tb68.Col739=@Col739"

                _ObjDB._lstParameterName.Add("@Col739")
                _ObjDB._lstParameterValue.Add(._CodeIf)
            End If

            If ._Id_TbIfReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col737=@Col737"

                _ObjDB._lstParameterName.Add("@Col737")
                _ObjDB._lstParameterValue.Add(._Id_TbIfReport)
            End If

            If ._Id_TbTablesReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col738=@Col738"

                _ObjDB._lstParameterName.Add("@Col738")
                _ObjDB._lstParameterValue.Add(._Id_TbTablesReport)
            End If

            If ._Values_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col740=@Col740"

                _ObjDB._lstParameterName.Add("@Col740")
                _ObjDB._lstParameterValue.Add(._Values_TbIfReport)
            End If

            ' This test uses Nothing where _Search uses 0; for a numeric field both skip the same
            ' value.
            If ._TypeConnection_TbIfReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col741=@Col741"

                _ObjDB._lstParameterName.Add("@Col741")
                _ObjDB._lstParameterValue.Add(._TypeConnection_TbIfReport)
            End If

            If ._CodeColumns <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col736=@Col736"

                _ObjDB._lstParameterName.Add("@Col736")
                _ObjDB._lstParameterValue.Add(._CodeColumns)
            End If

            'Col728
            If ._CodeTables <> Nothing Then
                ' Each parameter name is just "@" plus its column, so each column is tested at
                ' most once and no two parameters share a name.
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb66.Col728=@Col728"

                _ObjDB._lstParameterName.Add("@Col728")
                _ObjDB._lstParameterValue.Add(._CodeTables)
            End If

            'Col730
            If ._Id_TbHdrReport <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb66.Col730=@Col730"

                _ObjDB._lstParameterName.Add("@Col730")
                _ObjDB._lstParameterValue.Add(._Id_TbHdrReport)
            End If

            'Col731
            If ._Index <> Nothing Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb66.Col731=@Col731"

                _ObjDB._lstParameterName.Add("@Col731")
                _ObjDB._lstParameterValue.Add(._Index)
            End If

            ' The two parenthesis columns come in the opposite order from _Search; that changes
            ' only the text of the Where clause, not which rows match.
            If ._BeforeParantez_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col742=@Col742"

                _ObjDB._lstParameterName.Add("@Col742")
                _ObjDB._lstParameterValue.Add(._BeforeParantez_TbIfReport)
            End If

            If ._AfterParantez_TbIfReport <> String.Empty Then
                If _blnFlag = True Then
                    _StrTemp &= " and "
                End If
                _blnFlag = True

                _StrTemp &= "Tb68.Col743=@Col743"

                _ObjDB._lstParameterName.Add("@Col743")
                _ObjDB._lstParameterValue.Add(._AfterParantez_TbIfReport)
            End If


            If _blnFlag = True Then
                ' If no filter was set, the join alone decides the rows returned.
                _ObjDB._StrSql &= " Where " & _StrTemp
            End If
            Return _ObjDB._ReadData(New ClsTbIfReportView, _Var_TypeDataBase, _StrPath, False) 'نتیجه بازگشت داده
        End With
    End Function

    Public Function _Insert(ByVal _info As ClsTbIfReportData.InfoTable) As Long
        Dim _ObjDB As New ClsDataBase
        With _info
            _ObjDB._StrSql = "Insert Into Tb68 ( "

            Dim _StrValue As String = String.Empty
            Dim _StrColumn As String = String.Empty
            Dim _blnFlag As Boolean = False

            If ._CodeIF <> Nothing Or ._Update_CodeIF = _Updated._Yes Then
                _blnFlag = True
                _StrColumn &= "Col739"
                _StrValue &= "@Col739"

                _ObjDB._lstParameterName.Add("@Col739")
                _ObjDB._lstParameterValue.Add(._CodeIF)
            End If

            ' Col738 is the Tb66 link that _SearchView joins on, and it can only be inserted when
            ' non-empty.
            If ._Id_TbTablesReport <> Nothing Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col738"
                _StrValue &= "@Col738"

                _ObjDB._lstParameterName.Add("@Col738")
                _ObjDB._lstParameterValue.Add(._Id_TbTablesReport)
            End If

            If ._CodeColumns <> Nothing Or ._Update_CodeColumns <> _Updated._No Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col736"
                _StrValue &= "@Col736"

                _ObjDB._lstParameterName.Add("@Col736")
                _ObjDB._lstParameterValue.Add(._CodeColumns)
            End If

            If ._Values_TbIfReport <> String.Empty Or ._Update_Values_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col740"
                _StrValue &= "@Col740"

                _ObjDB._lstParameterName.Add("@Col740")
                _ObjDB._lstParameterValue.Add(._Values_TbIfReport)
            End If

            If ._TypeConnection_TbIfReport <> 0 Or ._Update_TypeConnection_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col741"
                _StrValue &= "@Col741"

                _ObjDB._lstParameterName.Add("@Col741")
                _ObjDB._lstParameterValue.Add(._TypeConnection_TbIfReport)
            End If

            If ._AfterParantez_TbIfReport <> String.Empty Or ._Update_AfterParantez_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col743"
                _StrValue &= "@Col743"

                _ObjDB._lstParameterName.Add("@Col743")
                _ObjDB._lstParameterValue.Add(._AfterParantez_TbIfReport)
            End If

            If ._BeforeParantez_TbIfReport <> String.Empty Or ._Update_BeforeParantez_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _StrValue &= ","
                    _StrColumn &= ","
                End If
                _blnFlag = True

                _StrColumn &= "Col742"
                _StrValue &= "@Col742"

                _ObjDB._lstParameterName.Add("@Col742")
                _ObjDB._lstParameterValue.Add(._BeforeParantez_TbIfReport)
            End If


            If _blnFlag = True Then
                ' Both lists are closed here; the parameters were registered in the same order as
                ' the columns.
                _ObjDB._StrSql &= _StrColumn & " ) Values ( " & _StrValue & ")"
            End If
            ' The Long returned by _InsertData goes back to the caller unchanged.
            Return _ObjDB._InsertData(_TypeDataBase.None, "", False)
        End With
    End Function

    Public Function _Update(ByVal _info As ClsTbIfReportData.InfoTable) As Boolean
        Dim _ObjDB As New ClsDataBase

        _ObjDB._StrSql = "Update Tb68 Set "

        Dim _blnFlag As Boolean = False

        With _info
            If ._CodeIF <> Nothing Or ._Update_CodeIF <> _Updated._No Then
                _blnFlag = True
                _ObjDB._StrSql &= "Col739=@Col739"

                _ObjDB._lstParameterName.Add("@Col739")
                _ObjDB._lstParameterValue.Add(._CodeIF)
            End If


            ' Col738 has no update flag, so this method cannot clear it to an empty value.
            If ._Id_TbTablesReport <> Nothing Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col738=@Col738"

                _ObjDB._lstParameterName.Add("@Col738")
                _ObjDB._lstParameterValue.Add(._Id_TbTablesReport)
            End If



            If ._CodeColumns <> Nothing Or ._Update_CodeColumns <> _Updated._No Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col736=@Col736"

                _ObjDB._lstParameterName.Add("@Col736")
                _ObjDB._lstParameterValue.Add(._CodeColumns)
            End If

            If ._TypeConnection_TbIfReport <> 0 Or ._Update_TypeConnection_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col741=@Col741"

                _ObjDB._lstParameterName.Add("@Col741")
                _ObjDB._lstParameterValue.Add(._TypeConnection_TbIfReport)
            End If

            If ._Values_TbIfReport <> String.Empty Or ._Update_Values_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col740=@Col740"

                _ObjDB._lstParameterName.Add("@Col740")
                _ObjDB._lstParameterValue.Add(._Values_TbIfReport)
            End If

            If ._BeforeParantez_TbIfReport <> String.Empty Or ._Update_BeforeParantez_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col742=@Col742"

                _ObjDB._lstParameterName.Add("@Col742")
                _ObjDB._lstParameterValue.Add(._BeforeParantez_TbIfReport)
            End If

            If ._AfterParantez_TbIfReport <> String.Empty Or ._Update_AfterParantez_TbIfReport <> _Updated._No Then
                If _blnFlag = True Then
                    _ObjDB._StrSql &= ","
                End If
                _blnFlag = True

                _ObjDB._StrSql &= "Col743=@Col743"

                _ObjDB._lstParameterName.Add("@Col743")
                _ObjDB._lstParameterValue.Add(._AfterParantez_TbIfReport)
            End If


            ' The key condition is appended unconditionally, and its parameter goes last, matching
            ' where it appears in the text.
            _ObjDB._StrSql &= " Where "
            _ObjDB._StrSql &= "Col737=@Col737"

            _ObjDB._lstParameterName.Add("@Col737")
            _ObjDB._lstParameterValue.Add(._Id_TbIfReport)

            Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
        End With
    End Function
    ''' <summary>
    ''' Removes the rows whose Col737 equals Nserial, the same key that _Update targets.
    ''' </summary>
    Public Function _Delete(ByVal Nserial As String) As Boolean
        Dim _ObjDB As New ClsDataBase

        _ObjDB._StrSql &= " Delete From Tb68"
        _ObjDB._StrSql &= " Where Col737=@Col737"

        _ObjDB._lstParameterName.Add("@Col737")
        _ObjDB._lstParameterValue.Add(Nserial)
        Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Removes every Tb68 row for one Col738 value, the column that _SearchView joins to
    ''' Tb66.Col729.
    ''' </summary>
    Public Function _Delete_All(ByVal Nserial As String) As Boolean
        Dim _ObjDB As New ClsDataBase
        _ObjDB._StrSql &= " Delete From Tb68"
        _ObjDB._StrSql &= " Where Col738=@Col738"

        _ObjDB._lstParameterName.Add("@Col738")
        _ObjDB._lstParameterValue.Add(Nserial)
        Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
    End Function

End Class
