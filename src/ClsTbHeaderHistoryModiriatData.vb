''' <summary>
''' Describes table Tb81 both as an in-memory DataTable and as a map from readable field names to
''' the physical SQL columns Col1096 to Col1104. Creating an instance builds the columns at once,
''' while the shared helpers need no instance. A caller turns a field name into a width or a
''' physical column, or asks for a whole comma-separated column list for an insert or a select.
''' Select lists can be plain, aliased back to readable names, or wrapped in a ClsGlobal decrypt
''' expression. The nested InfoTable carries one record's values together with per-field update
''' flags and a selection mode.
''' </summary>
Public Class ClsTbHeaderHistoryModiriatData
    Inherits DataTable

    ''' <summary>
    ''' Used as the DataTable's TableName and as the prefix that qualifies every column in the
    ''' Source select lists, so Tb81.Col1098 comes from this value.
    ''' </summary>
    Public Const _TablesName As String = "Tb81"

    ''' <summary>
    ''' Readable field names: they name the DataTable columns, the keys accepted by GetMaxLength and
    ''' Get_ColumnName, and the aliases in the select lists.
    ''' </summary>
    Public Const _ID_TbHeaderHistoryModiriat As String = "ID_TbHeaderHistoryModiriat"
    Public Const _ID_Log_TbHeaderHistoryModiriat As String = "ID_Log_TbHeaderHistoryModiriat"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbUser_TbHeaderHistoryModiriat As String = "ID_TbUser_TbHeaderHistoryModiriat"
    Public Const _Type_TbHeaderHistoryModiriat As String = "Type_TbHeaderHistoryModiriat"
    Public Const _Status_TbHeaderHistoryModiriat As String = "Status_TbHeaderHistoryModiriat"
    Public Const _DateModified_TbHeaderHistoryModiriat As String = "DateModified_TbHeaderHistoryModiriat"
    Public Const _Serial_TbHeaderHistoryModiriat As String = "Serial_TbHeaderHistoryModiriat"

    ''' <summary>
    ''' Counted with the fields above, there are nine readable names, one per physical column
    ''' Col1096 to Col1104.
    ''' </summary>
    Public Const _ID_TbHeaderHistoryModiriat_Transfer As String = "ID_TbHeaderHistoryModiriat_Transfer"
    ' The same names as the access class spells them.
    Public Const _TableName As String = _TablesName
    ''' <summary>
    ''' Each _Field_ constant is defined from the matching readable name, so renaming the readable
    ''' constant changes both.
    ''' </summary>
    Public Const _Field_ID_Log_TbHeaderHistoryModiriat As String = _ID_Log_TbHeaderHistoryModiriat
    Public Const _Field_ID_TbPrs As String = _ID_TbPrs
    Public Const _Field_ID_TbUser_TbHeaderHistoryModiriat As String = _ID_TbUser_TbHeaderHistoryModiriat
    Public Const _Field_Type_TbHeaderHistoryModiriat As String = _Type_TbHeaderHistoryModiriat
    Public Const _Field_Status_TbHeaderHistoryModiriat As String = _Status_TbHeaderHistoryModiriat
    Public Const _Field_DateModified_TbHeaderHistoryModiriat As String = _DateModified_TbHeaderHistoryModiriat
    Public Const _Field_Serial_TbHeaderHistoryModiriat As String = _Serial_TbHeaderHistoryModiriat
    Public Const _Field_ID_TbHeaderHistoryModiriat_Transfer As String = _ID_TbHeaderHistoryModiriat_Transfer

    ''' <summary>
    ''' Physical SQL column names, in the same order as the readable names. GetSqlCommand repeats
    ''' several of these values as literal text, so changing one here also needs the matching
    ''' literals there.
    ''' </summary>
    Public Const _Col_ID_TbHeaderHistoryModiriat As String = "Col1096"
    Public Const _Col_ID_Log_TbHeaderHistoryModiriat As String = "Col1097"
    Public Const _Col_ID_TbPrs As String = "Col1098"
    Public Const _Col_ID_TbUser_TbHeaderHistoryModiriat As String = "Col1099"
    Public Const _Col_Type_TbHeaderHistoryModiriat As String = "Col1100"
    Public Const _Col_Status_TbHeaderHistoryModiriat As String = "Col1101"
    Public Const _Col_DateModified_TbHeaderHistoryModiriat As String = "Col1102"
    Public Const _Col_Serial_TbHeaderHistoryModiriat As String = "Col1103"

    Public Const _Col_ID_TbHeaderHistoryModiriat_Transfer As String = "Col1104"

    ''' <summary>
    ''' Builds the columns in the constructor, so a new instance is ready to receive rows without
    ''' any further call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BuildTable()
    End Sub

    ''' <summary>
    ''' Columns are added for every field except ID_TbHeaderHistoryModiriat. The set matches the
    ''' Insert_Header list, which also leaves out Col1096. Calling BuildTable a second time on the
    ''' same instance would add column names that already exist, which DataTable rejects.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName

        Dim NewColumn As DataColumn

        ' Column order here follows Col1097 to Col1104, the same order as the Insert_Header list.
        NewColumn = New DataColumn(_ID_Log_TbHeaderHistoryModiriat, GetType(System.Int64))
        ' ID_Log and the Transfer column state AllowDBNull explicitly. The others keep the
        ' DataColumn default.
        NewColumn.AllowDBNull = True
        Me.Columns.Add(NewColumn)
        NewColumn = New DataColumn(_ID_TbPrs, GetType(System.Int64))
        Me.Columns.Add(NewColumn)
        NewColumn = New DataColumn(_ID_TbUser_TbHeaderHistoryModiriat, GetType(System.Int64))
        Me.Columns.Add(NewColumn)
        NewColumn = New DataColumn(_Type_TbHeaderHistoryModiriat, GetType(System.Int64))
        Me.Columns.Add(NewColumn)
        NewColumn = New DataColumn(_Status_TbHeaderHistoryModiriat, GetType(System.Int64))
        Me.Columns.Add(NewColumn)
        ' The modified date is the only text column; GetMaxLength limits it to 10 characters,
        ' while every other field is Int64.
        NewColumn = New DataColumn(_DateModified_TbHeaderHistoryModiriat, GetType(System.String))
        Me.Columns.Add(NewColumn)
        NewColumn = New DataColumn(_Serial_TbHeaderHistoryModiriat, GetType(System.Int64))
        Me.Columns.Add(NewColumn)

        NewColumn = New DataColumn(_ID_TbHeaderHistoryModiriat_Transfer, GetType(System.Int64))
        NewColumn.AllowDBNull = True
        Me.Columns.Add(NewColumn)

    End Sub

    ''' <summary>
    ''' Returns the allowed length of a field, looked up by its readable name. Ids and the serial
    ''' allow 18, type and status allow 1, and the date allows 10. For example,
    ''' GetMaxLength("Type_TbHeaderHistoryModiriat") returns 1.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Int32
        Dim MaxLength As Int32
        Select Case _ColumnName
            Case _ID_TbHeaderHistoryModiriat
                Return 18
            Case _ID_Log_TbHeaderHistoryModiriat
                Return 18
            Case _ID_TbPrs
                Return 18
            Case _ID_TbUser_TbHeaderHistoryModiriat
                Return 18
            Case _Type_TbHeaderHistoryModiriat
                Return 1
            Case _Status_TbHeaderHistoryModiriat
                Return 1
            Case _DateModified_TbHeaderHistoryModiriat
                Return 10
            Case _Serial_TbHeaderHistoryModiriat
                Return 18
            Case _ID_TbHeaderHistoryModiriat_Transfer
                Return 18
            ' An unknown or physical name such as "Col1100" returns MaxLength, which was never
            ' assigned and so is 0.
            Case Else
                Return MaxLength
        End Select


    End Function

    ''' <summary>
    ''' Maps a readable field name to its physical column. For example, "ID_TbPrs" gives "Col1098".
    ''' Only readable names match, so passing "Col1098" itself falls to the empty result.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbHeaderHistoryModiriat
                Return _Col_ID_TbHeaderHistoryModiriat
            Case _ID_Log_TbHeaderHistoryModiriat
                Return _Col_ID_Log_TbHeaderHistoryModiriat
            Case _ID_TbPrs
                Return _Col_ID_TbPrs
            Case _ID_TbUser_TbHeaderHistoryModiriat
                Return _Col_ID_TbUser_TbHeaderHistoryModiriat
            Case _Type_TbHeaderHistoryModiriat
                Return _Col_Type_TbHeaderHistoryModiriat
            Case _Status_TbHeaderHistoryModiriat
                Return _Col_Status_TbHeaderHistoryModiriat
            Case _DateModified_TbHeaderHistoryModiriat
                Return _Col_DateModified_TbHeaderHistoryModiriat
            Case _Serial_TbHeaderHistoryModiriat
                Return _Col_Serial_TbHeaderHistoryModiriat
            Case _ID_TbHeaderHistoryModiriat_Transfer
                Return _Col_ID_TbHeaderHistoryModiriat_Transfer
            ' Callers get String.Empty rather than an exception for an unknown name, so they must
            ' check for it before building SQL.
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Builds a column list by appending one item per field, with a comma after each but the last.
    ''' The lists are in Col1096 to Col1104 order, so lists from different modes line up column by
    ''' column. Any mode value not handled below returns String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _SqlCommand As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The insert list has eight columns and starts at Col1097. It leaves out Col1096,
            ' which the caller's INSERT does not supply.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _SqlCommand += "Col1097,"
                _SqlCommand += "Col1098,"
                _SqlCommand += "Col1099,"
                _SqlCommand += "Col1100,"
                _SqlCommand += "Col1101,"
                _SqlCommand += "Col1102,"
                _SqlCommand += "Col1103,"
                ' The last item uses the constant instead of a literal and ends without a comma.
                ' The result is "Col1097,...,Col1103,Col1104".
                _SqlCommand += _Col_ID_TbHeaderHistoryModiriat_Transfer
            ' Lists the nine readable names without a table prefix. This suits a source whose
            ' columns already carry those names, not Tb81's physical columns.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _SqlCommand += _ID_TbHeaderHistoryModiriat & ","
                _SqlCommand += _ID_Log_TbHeaderHistoryModiriat & ","
                _SqlCommand += _ID_TbPrs & ","
                _SqlCommand += _ID_TbUser_TbHeaderHistoryModiriat & ","
                _SqlCommand += _Type_TbHeaderHistoryModiriat & ","
                _SqlCommand += _Status_TbHeaderHistoryModiriat & ","
                _SqlCommand += _DateModified_TbHeaderHistoryModiriat & ","
                _SqlCommand += _Serial_TbHeaderHistoryModiriat & ","
                _SqlCommand += _ID_TbHeaderHistoryModiriat_Transfer
            ' Same readable names, but qualified with Tb81. Every field except the id goes through
            ' the ClsGlobal decrypt helper, with the readable name as its second argument.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The id is aliased to itself and not passed through the decrypt helper, unlike
                ' the eight fields after it.
                _SqlCommand += _TablesName & ".ID_TbHeaderHistoryModiriat as ID_TbHeaderHistoryModiriat,"
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".ID_Log_TbHeaderHistoryModiriat", _ID_Log_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".ID_TbPrs", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".ID_TbUser_TbHeaderHistoryModiriat", _ID_TbUser_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Type_TbHeaderHistoryModiriat", _Type_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Status_TbHeaderHistoryModiriat", _Status_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".DateModified_TbHeaderHistoryModiriat", _DateModified_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Serial_TbHeaderHistoryModiriat", _Serial_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".ID_TbHeaderHistoryModiriat_Transfer", _ID_TbHeaderHistoryModiriat_Transfer, ClsGlobal._TypeItem._Select_Hedear)

            ' Physical columns qualified with Tb81 and no aliases, so the result columns keep the
            ' Col names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _SqlCommand += _TablesName & ".Col1096,"
                _SqlCommand += _TablesName & ".Col1097,"
                _SqlCommand += _TablesName & ".Col1098,"
                _SqlCommand += _TablesName & ".Col1099,"
                _SqlCommand += _TablesName & ".Col1100,"
                _SqlCommand += _TablesName & ".Col1101,"
                _SqlCommand += _TablesName & ".Col1102,"
                _SqlCommand += _TablesName & ".Col1103,"
                _SqlCommand += _TablesName & ".Col1104"

            ' Aliases each physical column to its readable name. For example, "Tb81.Col1101 as
            ' Status_TbHeaderHistoryModiriat". The result can then be read with the same names the
            ' DataTable columns use.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _SqlCommand += _TablesName & ".Col1096 as " & _ID_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1097 as " & _ID_Log_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1098 as " & _ID_TbPrs & ","
                _SqlCommand += _TablesName & ".Col1099 as " & _ID_TbUser_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1100 as " & _Type_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1101 as " & _Status_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1102 as " & _DateModified_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1103 as " & _Serial_TbHeaderHistoryModiriat & ","
                _SqlCommand += _TablesName & ".Col1104 as " & _ID_TbHeaderHistoryModiriat_Transfer
            ' Combines the two previous styles. The source is the physical Tb81 columns, and the
            ' readable name is given as the second argument to the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' As in the header variant, Col1096 is only aliased and not decrypted.
                _SqlCommand += _TablesName & ".Col1096 as " & _ID_TbHeaderHistoryModiriat & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1097", _ID_Log_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1098", _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1099", _ID_TbUser_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1100", _Type_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1101", _Status_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1102", _DateModified_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1103", _Serial_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear) & ","
                _SqlCommand += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & ".Col1104", _ID_TbHeaderHistoryModiriat_Transfer, ClsGlobal._TypeItem._Select_Hedear)
        End Select
        ' Every mode builds the text by string concatenation of constants only, so no caller input
        ' reaches the SQL through this method.
        Return _SqlCommand
    End Function

''' <summary>
''' Holds one record's values in typed fields named like the readable column names, for code that
''' moves data between this class and its callers.
''' </summary>
Public Class InfoTable
    Public _ID_TbHeaderHistoryModiriat As Int64
    Public _ID_Log_TbHeaderHistoryModiriat As Int64
    Public _ID_TbPrs As Int64
    Public _ID_TbUser_TbHeaderHistoryModiriat As Int64
    Public _Type_TbHeaderHistoryModiriat As Int64
    Public _Status_TbHeaderHistoryModiriat As Int64
    Public _DateModified_TbHeaderHistoryModiriat As String
    Public _Serial_TbHeaderHistoryModiriat As Int64
    Public _ID_TbHeaderHistoryModiriat_Transfer As Int64

    ''' <summary>
    ''' Update flags exist for only three fields: the log id, the transfer id and the serial. The
    ''' constructor starts all three at _No.
    ''' </summary>
    Public _Update_ID_Log_TbHeaderHistoryModiriat As ClsGlobal._Updated
    Public _Update_ID_TbHeaderHistoryModiriat_Transfer As ClsGlobal._Updated
    Public _Update_Serial_TbHeaderHistoryModiriat As ClsGlobal._Updated


    ''' <summary>
    ''' The declaration gives _Selection an initial value of _serial, but the constructor body runs
    ''' after field initializers and sets it to None. So a new InfoTable always starts with None.
    ''' </summary>
    Public _Selection As ClsTbH580Data.Selection = ClsTbH580Data.Selection._serial

    ''' <summary>
    ''' Resets every value to a neutral default, so a fresh instance has zero ids, an empty date and
    ''' no field marked as updated.
    ''' </summary>
    Public Sub New()
        Me._ID_TbHeaderHistoryModiriat = 0
        Me._ID_Log_TbHeaderHistoryModiriat = 0
        Me._ID_TbPrs = 0
        Me._ID_TbUser_TbHeaderHistoryModiriat = 0
        Me._Type_TbHeaderHistoryModiriat = 0
        Me._Status_TbHeaderHistoryModiriat = 0
        ' The date starts as an empty string rather than Nothing, so string operations on a fresh
        ' instance do not meet a null reference.
        Me._DateModified_TbHeaderHistoryModiriat = String.Empty
        Me._Serial_TbHeaderHistoryModiriat = 0

        Me._ID_TbHeaderHistoryModiriat_Transfer = 0

        Me._Update_ID_Log_TbHeaderHistoryModiriat = ClsGlobal._Updated._No
        Me._Update_ID_TbHeaderHistoryModiriat_Transfer = ClsGlobal._Updated._No
        Me._Update_Serial_TbHeaderHistoryModiriat = ClsGlobal._Updated._No


        ' This assignment is the value callers actually see after construction, whatever the field
        ' declaration says.
        Me._Selection = ClsTbH580Data.Selection.None
    End Sub

End Class

End Class
