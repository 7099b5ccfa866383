''' <summary>
''' Describes one table, Tb64, under two sets of names: logical names, used as the in-memory
''' DataTable's column names and as SQL aliases, and physical Col names stored in the database. The
''' constructor builds the DataTable with the logical names. _AddColumns translates a logical name
''' to its physical column. _GetStringName turns a logical name into a Persian caption, or a caption
''' back into its logical name. _GetSqlCommand assembles comma-separated column lists for insert and
''' select statements, built from the physical names, the logical names, or ClsGlobal's decryption
''' wrapper. The nested infoTable carries one record's values and a per-field _Updated flag for
''' each.
''' </summary>
Public Class ClsTbSavabegh502Data
    Inherits DataTable
    ''' <summary>
    ''' Used both as the DataTable's TableName and as the prefix of every qualified column that
    ''' _GetSqlCommand emits, so changing it changes both the in-memory table and the generated SQL.
    ''' </summary>
    Public Const _TablesName As String = "Tb64"

    ''' <summary>
    ''' Logical field names. They become the DataTable column names in _BuildTable, the keys that
    ''' _AddColumns and _GetStringName match on, and the aliases after "as" in the caption-based
    ''' select lists.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Sharh As String = "Sharh"
    Public Const _Sal As String = "Sal"
    Public Const _ID_TbSavabegh502 As String = "ID_TbSavabegh502"
    Public Const _Mah As String = "Mah"
    Public Const _Roz As String = "Roz"
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Code_Status As String = "Code_Status"
    Public Const _EmployeeType As String = "EmployeeType"

#Region "Col Name"

    ''' <summary>
    ''' Physical column names in Tb64, one per logical name above. _AddColumns is the only mapping
    ''' between the two sets, so a new field needs an entry in both sets and a Case there.
    ''' </summary>
    Public Const _Col_Code As String = "Col720"
    Public Const _Col_DtStart As String = "Col712"
    Public Const _Col_Sharh As String = "Col713"
    Public Const _Col_Sal As String = "Col714"
    Public Const _Col_ID_TbSavabegh502 As String = "Col715"
    Public Const _Col_DtEnd As String = "Col716"
    Public Const _Col_Mah As String = "Col717"
    Public Const _Col_Roz As String = "Col718"
    Public Const _Col_ID_Mantaghe As String = "Col719"
    Public Const _Col_ID_TbPrs As String = "Col711"
    Public Const _Col_Code_Status As String = "Col721"
    Public Const _Col_EmployeeType As String = "Col1079"

#End Region
#Region "Enum"
    ''' <summary>
    ''' Selection is only carried by infoTable._Selection; nothing in this class branches on it.
    ''' </summary>
    Public Enum Selection
        None
        LastSn
    End Enum
#End Region

    ''' <summary>
    ''' The table is fully shaped on construction, so callers can add rows by logical column name
    ''' straight away.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Adds twelve columns with Columns.Add(name), which types each as String, so numeric fields
    ''' such as Sal or ID_TbPrs are held as text. Calling this again on the same instance raises
    ''' DuplicateNameException because the columns already exist. The column order here differs from
    ''' the SQL lists, so read rows by name, not by position.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName

        Me.Columns.Add(_DtEnd)
        Me.Columns.Add(_DtStart)
        Me.Columns.Add(_ID_Mantaghe)
        Me.Columns.Add(_Code)
        Me.Columns.Add(_ID_TbSavabegh502)
        Me.Columns.Add(_Mah)
        Me.Columns.Add(_Roz)
        Me.Columns.Add(_Sal)
        Me.Columns.Add(_Sharh)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_Code_Status)
        Me.Columns.Add(_EmployeeType)
    End Sub

    ''' <summary>
    ''' Maps a logical name to its physical column by exact match: "DtEnd" gives "Col716" and
    ''' "EmployeeType" gives "Col1079". Any other string, including a physical name, falls through
    ''' every Case and yields Nothing, so callers must check before building SQL with it.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _DtEnd
                Return _Col_DtEnd
            Case _DtStart
                Return _Col_DtStart
            Case _Code_Status
                Return _Col_Code_Status
            Case _Code
                Return _Col_Code
            Case _Mah
                Return _Col_Mah
            Case _Roz
                Return _Col_Roz
            Case _Sal
                Return _Col_Sal
            Case _Sharh
                Return _Col_Sharh
            Case _ID_Mantaghe
                Return _Col_ID_Mantaghe
            Case _ID_TbSavabegh502
                Return _Col_ID_TbSavabegh502
            Case _ID_TbPrs
                Return _Col_ID_TbPrs
            Case _EmployeeType
                Return _Col_EmployeeType
        End Select
        Return Nothing
    End Function

    Public Shared Function _GetStringName(ByVal _str As String) As String
        ' The input is normalized with ClsGlobal._FixFarsi_Hokm and trimmed first, so the caption
        ' Cases below compare values that passed through the same function.
        _str = ClsGlobal._FixFarsi_Hokm(_str).Trim

        Dim result As String = Nothing
        ' Works in both directions: a logical name yields its Persian caption, and a caption
        ' yields its logical name. Only nine fields have captions; the three ID fields match no
        ' Case.
        Select Case _str
            Case _DtEnd
                result = "تا تاریخ"
            Case _DtStart
                result = "از تاریخ"
            Case _Mah
                result = "ماه"
            Case _Roz
                result = "روز"
            Case _Sal
                result = "سال"
            Case _Sharh
                result = "شرح"
            Case _Code
                result = "شماره پرسنلی"
            Case _Code_Status
                result = "كد وضعیت"
            Case _EmployeeType
                result = "نوع استخدام"

            ' Reverse lookups. Each caption is passed through _FixFarsi_Hokm just as the input
            ' was, so both sides are compared in the same normalized form.
            Case ClsGlobal._FixFarsi_Hokm("تا تاریخ")
                result = _DtEnd
            Case ClsGlobal._FixFarsi_Hokm("از تاریخ")
                result = _DtStart
            Case ClsGlobal._FixFarsi_Hokm("ماه")
                result = _Mah
            Case ClsGlobal._FixFarsi_Hokm("روز")
                result = _Roz
            Case ClsGlobal._FixFarsi_Hokm("سال")
                result = _Sal
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                result = _Sharh
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
                result = _Code
            Case ClsGlobal._FixFarsi_Hokm("كد وضعیت")
                result = _Code_Status
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام")
                result = _EmployeeType

        End Select

        ' The result passes through _FixFarsi_Hokm in either direction. When nothing matched,
        ' result is still Nothing here and is handed over as is.
        Return ClsGlobal._FixFarsi_Hokm(result)
    End Function

    ''' <summary>
    ''' Builds a comma-separated column list for the chosen mode, with no trailing comma. Every mode
    ''' writes the fields in one order, and _Insert_Header uses that same order minus the ID column.
    ''' Any mode not listed returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _String As String = String.Empty
        Select Case _Var_Type_Value_Return_Select

            ' Unqualified physical columns for an INSERT column list, leaving out Col715, the
            ' ID_TbSavabegh502 column. The caller's value list must follow this exact order,
            ' eleven values in all, with DtEnd first and EmployeeType last.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _String &= _Col_DtEnd + ","
                _String &= _Col_DtStart + ","
                _String &= _Col_ID_Mantaghe + ","
                _String &= _Col_Code + ","
                _String &= _Col_Mah + ","
                _String &= _Col_Roz + ","
                _String &= _Col_Sal + ","
                _String &= _Col_ID_TbPrs + ","
                _String &= _Col_Code_Status + ","
                _String &= _Col_Sharh + ","
                _String &= _Col_EmployeeType

            ' Qualifies the logical names, not the Col names, with the table name, e.g.
            ' "Tb64.DtEnd". It only resolves against a source whose columns already carry the
            ' logical names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _String &= _TablesName + "." + _ID_TbSavabegh502 + ","
                _String &= _TablesName + "." + _DtEnd + ","
                _String &= _TablesName + "." + _DtStart + ","
                _String &= _TablesName + "." + _ID_Mantaghe + ","
                _String &= _TablesName + "." + _Code + ","
                _String &= _TablesName + "." + _Mah + ","
                _String &= _TablesName + "." + _Roz + ","
                _String &= _TablesName + "." + _Sal + ","
                _String &= _TablesName + "." + _ID_TbPrs + ","
                _String &= _TablesName + "." + _Code_Status + ","
                _String &= _TablesName + "." + _Sharh + ","
                _String &= _TablesName + "." + _EmployeeType

            ' Same logical-name order, but every field after the ID is wrapped by
            ' ClsGlobal._GetString_DecryptByPassPhrase. The wrapper gets the qualified name as the
            ' expression and the logical name as the second argument. The ID column stays a plain
            ' reference.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _String &= _TablesName + "." + _ID_TbSavabegh502 + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEnd, _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtStart, _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Mantaghe, _ID_Mantaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code, _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Mah, _Mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Roz, _Roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sal, _Sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_Status, _Code_Status, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sharh, _Sharh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _EmployeeType, _EmployeeType, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Qualified physical columns with no aliases, e.g. "Tb64.Col715,Tb64.Col716,...". The
            ' result set therefore carries the Col names and does not match this DataTable's
            ' column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _String &= _TablesName + "." + _Col_ID_TbSavabegh502 + ","
                _String &= _TablesName + "." + _Col_DtEnd + ","
                _String &= _TablesName + "." + _Col_DtStart + ","
                _String &= _TablesName + "." + _Col_ID_Mantaghe + ","
                _String &= _TablesName + "." + _Col_Code + ","
                _String &= _TablesName + "." + _Col_Mah + ","
                _String &= _TablesName + "." + _Col_Roz + ","
                _String &= _TablesName + "." + _Col_Sal + ","
                _String &= _TablesName + "." + _Col_ID_TbPrs + ","
                _String &= _TablesName + "." + _Col_Code_Status + ","
                _String &= _TablesName + "." + _Col_Sharh + ","
                _String &= _TablesName + "." + _Col_EmployeeType

            ' Qualified physical columns renamed to logical names, e.g. "Tb64.Col716 as DtEnd".
            ' The result columns then match the names _BuildTable gives this DataTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _String &= _TablesName + "." + _Col_ID_TbSavabegh502 + " as " + _ID_TbSavabegh502 + ","
                _String &= _TablesName + "." + _Col_DtEnd + " as " + _DtEnd + ","
                _String &= _TablesName + "." + _Col_DtStart + " as " + _DtStart + ","
                _String &= _TablesName + "." + _Col_ID_Mantaghe + " as " + _ID_Mantaghe + ","
                _String &= _TablesName + "." + _Col_Code + " as " + _Code + ","
                _String &= _TablesName + "." + _Col_Mah + " as " + _Mah + ","
                _String &= _TablesName + "." + _Col_Roz + " as " + _Roz + ","
                _String &= _TablesName + "." + _Col_Sal + " as " + _Sal + ","
                _String &= _TablesName + "." + _Col_ID_TbPrs + " as " + _ID_TbPrs + ","
                _String &= _TablesName + "." + _Col_Code_Status + " as " + _Code_Status + ","
                _String &= _TablesName + "." + _Col_Sharh + " as " + _Sharh + ","
                _String &= _TablesName + "." + _Col_EmployeeType + " as " + _EmployeeType

            ' Reads the physical columns as _Select_Source_By_Caption does, but each non-ID column
            ' goes through the decryption wrapper with its logical name as the second argument.
            ' The ID keeps a plain "as ID_TbSavabegh502" alias.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _String &= _TablesName + "." + _Col_ID_TbSavabegh502 + " as " + _ID_TbSavabegh502 + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_DtEnd, _DtEnd, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_DtStart, _DtStart, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_Mantaghe, _ID_Mantaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Code, _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Mah, _Mah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Roz, _Roz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Sal, _Sal, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Code_Status, _Code_Status, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_Sharh, _Sharh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName + "." + _Col_EmployeeType, _EmployeeType, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _String
    End Function

    ''' <summary>
    ''' Carries one record as typed values: Sal, Mah and Roz as Integer; the IDs, Code_Status and
    ''' EmployeeType as Long; Code, Sharh and the dates as strings. Every field starts at zero or
    ''' empty.
    ''' </summary>
    Public Class infoTable
        Public _Code As String = String.Empty
        Public _ID_TbPrs As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Sharh As String = String.Empty
        Public _Sal As Integer = 0
        Public _ID_TbSavabegh502 As Long = 0
        Public _Mah As Integer = 0
        Public _Roz As Integer = 0
        Public _ID_Mantaghe As Long = 0
        Public _Selection As Selection = Selection.None
        Public _Code_Status As Long = 0
        Public _EmployeeType As Long = 0

        ''' <summary>
        ''' Each _Update_ flag starts at _No and pairs with the field of the same name. ID_TbPrs and
        ''' _Selection have no flag.
        ''' </summary>
        Public _Update_Code As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtStart As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sharh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sal As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbSavabegh502 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Mah As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Roz As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Mantaghe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_Status As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EmployeeType As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
