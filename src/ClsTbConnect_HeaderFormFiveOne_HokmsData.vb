''' <summary>
''' Describes table Tb74 through seven fields, each with a readable name and a physical column from
''' Col1006 to Col1012. BuildTable creates typed DataTable columns under the readable names.
''' GetMaxLength and Get_ColumnName look fields up by readable name. _GetSqlCommand assembles insert
''' or select column lists chosen by a _Type_Value_Return value. InfoTable carries one row's values
''' plus _Updated flags for some fields.
''' </summary>
Public Class ClsTbConnect_HeaderFormFiveOne_HokmsData
    Inherits DataTable
    Public Const _TablesName As String = "Tb74"

    Public Const _ID_TbConnect_HeaderFormFiveOne_Hokms As String = "ID_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _ID_Log_TbConnect_HeaderFormFiveOne_Hokms As String = "ID_Log_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _DtLog_TbConnect_HeaderFormFiveOne_Hokms As String = "DtLog_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _Time_TbConnect_HeaderFormFiveOne_Hokms As String = "Time_TbConnect_HeaderFormFiveOne_Hokms"
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As String = "ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer"


    ''' <summary>
    ''' These are the physical database names, paired one to one with the readable names above in
    ''' the same declaration order, Col1006 through Col1012.
    ''' </summary>
    Public Const _Col_ID_TbConnect_HeaderFormFiveOne_Hokms As String = "Col1006"
    Public Const _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms As String = "Col1007"
    Public Const _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms As String = "Col1008"
    Public Const _Col_Time_TbConnect_HeaderFormFiveOne_Hokms As String = "Col1009"
    Public Const _Col_ID_TbHeaderFormFiveOne As String = "Col1010"
    Public Const _Col_ID_TbHokms As String = "Col1011"
    Public Const _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As String = "Col1012"


    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Columns are added in a different order from the constants: the key
    ''' ID_TbConnect_HeaderFormFiveOne_Hokms goes in last, so code that reads this table by ordinal
    ''' finds it at index 6 and ID_Log at index 0.
    ''' </summary>
    Public Sub BuildTable()
        '------------------------------------
        Dim _Column As DataColumn
        '------------------------------------------
        Me.TableName = _TablesName
        '------------------------------------
        _Column = New DataColumn(_ID_Log_TbConnect_HeaderFormFiveOne_Hokms, GetType(System.Int64))
        _Column.AllowDBNull = True
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_DtLog_TbConnect_HeaderFormFiveOne_Hokms, GetType(System.String))
        _Column.AllowDBNull = True
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_Time_TbConnect_HeaderFormFiveOne_Hokms, GetType(System.String))
        _Column.AllowDBNull = True
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(System.Int64))
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_ID_TbHokms, GetType(System.Int64))
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer, GetType(System.Int64))
        _Column.AllowDBNull = True
        Me.Columns.Add(_Column)
        '-------------------
        _Column = New DataColumn(_ID_TbConnect_HeaderFormFiveOne_Hokms, GetType(System.Int64))
        _Column.AllowDBNull = True
        Me.Columns.Add(_Column)
        '------------------------------------
    End Sub
    ''' <summary>
    ''' Holds one row's values in plain fields. Numbers default to 0 and strings to String.Empty, so
    ''' an unset field looks the same as a real zero or empty value.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbConnect_HeaderFormFiveOne_Hokms As Int64 = 0
        Public _ID_Log_TbConnect_HeaderFormFiveOne_Hokms As Int64 = 0
        Public _DtLog_TbConnect_HeaderFormFiveOne_Hokms As String = String.Empty
        Public _Time_TbConnect_HeaderFormFiveOne_Hokms As String = String.Empty
        Public _ID_TbHeaderFormFiveOne As Int64 = 0
        Public _ID_TbHokms As Int64 = 0
        Public _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As Int64 = 0


        ''' <summary>
        ''' Only four fields have an _Updated flag, each starting at _Updated._No. The key,
        ''' ID_TbHeaderFormFiveOne and ID_TbHokms have none.
        ''' </summary>
        Public _Update_ID_Log_TbConnect_HeaderFormFiveOne_Hokms As _Updated = _Updated._No
        Public _Update_DtLog_TbConnect_HeaderFormFiveOne_Hokms As _Updated = _Updated._No
        Public _Update_Time_TbConnect_HeaderFormFiveOne_Hokms As _Updated = _Updated._No
        Public _Update_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer As _Updated = _Updated._No

        '-----------------------------------------
    End Class

    ''' <summary>
    ''' Returns the character limit for a readable name: 18 for each Int64 field, 10 for the date
    ''' string and 8 for the time string. The name must match exactly, with no trimming or
    ''' lower-casing. A name with no case reaches End Function and returns Integer's default, 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbConnect_HeaderFormFiveOne_Hokms
                Return 18
            Case _ID_Log_TbConnect_HeaderFormFiveOne_Hokms
                Return 18
            Case _DtLog_TbConnect_HeaderFormFiveOne_Hokms
                Return 10
            Case _Time_TbConnect_HeaderFormFiveOne_Hokms
                Return 8
            Case _ID_TbHeaderFormFiveOne
                Return 18
            Case _ID_TbHokms
                Return 18
            Case _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer
                Return 18
        End Select
    End Function

    ''' <summary>
    ''' Translates a readable name to its physical column, so ID_TbHokms gives Col1011. Unlike
    ''' GetMaxLength, an unknown name explicitly returns String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TbConnect_HeaderFormFiveOne_Hokms
                Return _Col_ID_TbConnect_HeaderFormFiveOne_Hokms
            Case _ID_Log_TbConnect_HeaderFormFiveOne_Hokms
                Return _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms
            Case _DtLog_TbConnect_HeaderFormFiveOne_Hokms
                Return _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms
            Case _Time_TbConnect_HeaderFormFiveOne_Hokms
                Return _Col_Time_TbConnect_HeaderFormFiveOne_Hokms
            Case _ID_TbHeaderFormFiveOne
                Return _Col_ID_TbHeaderFormFiveOne
            Case _ID_TbHokms
                Return _Col_ID_TbHokms
            Case _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer
                Return _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer
        End Select


        Return String.Empty

    End Function

    ''' <summary>
    ''' Builds a comma-separated column list whose shape depends on the requested mode. Any mode
    ''' value with no branch below returns String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Var_Str As String = String.Empty
        ' The insert-header and insert-value branches produce identical text,
        ' Col1007,Col1008,Col1009,Col1011,Col1012. Col1006 and Col1010 are not in it, and both
        ' lists keep the same count and order.
        If _Var_Type_Value_Return_Select = _Type_Value_Return._Insert_Header Then

            _Var_Str += _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_Time_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_ID_TbHokms & ","
            _Var_Str += _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer


        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._insert_Value Then

            _Var_Str += _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_Time_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_ID_TbHokms & ","
            _Var_Str += _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer


        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._Select_Header Then

            ' This branch qualifies the readable names, not the Col names, with Tb74, giving text
            ' such as Tb74.ID_TbHokms with no alias.
            _Var_Str += _TablesName & "." & _ID_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _TablesName & "." & _ID_Log_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _TablesName & "." & _DtLog_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _TablesName & "." & _Time_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _TablesName & "." & _ID_TbHeaderFormFiveOne & ","
            _Var_Str += _TablesName & "." & _ID_TbHokms & ","
            _Var_Str += _TablesName & "." & _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer

        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._Select_Header_By_DecryptByPassPhrase Then

            ' Only the key column is selected directly, aliased to its readable name. Each other
            ' column passes its Tb74-qualified physical name and readable alias to
            ' _GetString_DecryptByPassPhrase with the same fixed extra arguments, and the returned
            ' text is appended.
            _Var_Str += _TablesName & "." & _Col_ID_TbConnect_HeaderFormFiveOne_Hokms & " as " & _ID_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms, _ID_Log_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms, _DtLog_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Time_TbConnect_HeaderFormFiveOne_Hokms, _Time_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHeaderFormFiveOne, _ID_TbHeaderFormFiveOne, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHokms, _ID_TbHokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer, _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer, _TypeItem._Select_Hedear, False, "", False)

        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._Select_Source_Without_Caption Then

            ' The physical names are written out literally rather than through the _Col_
            ' constants, so renaming a constant means editing these lines as well. No aliases are
            ' produced.
            _Var_Str += _TablesName & ".Col1006,"
            _Var_Str += _TablesName & ".Col1007,"
            _Var_Str += _TablesName & ".Col1008,"
            _Var_Str += _TablesName & ".Col1009,"
            _Var_Str += _TablesName & ".Col1010,"
            _Var_Str += _TablesName & ".Col1011,"
            _Var_Str += _TablesName & ".Col1012"

        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._Select_Source_By_Caption Then

            ' Each physical name is aliased to its readable name, as in Col1011 as ID_TbHokms.
            ' Unlike every other select branch, no name is prefixed with Tb74.
            _Var_Str += _Col_ID_TbConnect_HeaderFormFiveOne_Hokms & " as " & _ID_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms & " as " & _ID_Log_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms & " as " & _DtLog_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_Time_TbConnect_HeaderFormFiveOne_Hokms & " as " & _Time_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _Col_ID_TbHeaderFormFiveOne & " as " & _ID_TbHeaderFormFiveOne & ","
            _Var_Str += _Col_ID_TbHokms & " as " & _ID_TbHokms & ","
            _Var_Str += _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer & " as " & _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer


        ElseIf _Var_Type_Value_Return_Select = _Type_Value_Return._Select_Source_By_DecryptByPassPhrase Then

            ' This text is identical to the _Select_Header_By_DecryptByPassPhrase branch; only the
            ' enum value picks one over the other, so keeping the two in step needs edits in both
            ' places.
            _Var_Str += _TablesName & "." & _Col_ID_TbConnect_HeaderFormFiveOne_Hokms & " as " & _ID_TbConnect_HeaderFormFiveOne_Hokms & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbConnect_HeaderFormFiveOne_Hokms, _ID_Log_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtLog_TbConnect_HeaderFormFiveOne_Hokms, _DtLog_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Time_TbConnect_HeaderFormFiveOne_Hokms, _Time_TbConnect_HeaderFormFiveOne_Hokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHeaderFormFiveOne, _ID_TbHeaderFormFiveOne, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHokms, _ID_TbHokms, _TypeItem._Select_Hedear, False, "", False) & ","
            _Var_Str += _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer, _ID_TbConnect_HeaderFormFiveOne_Hokms_Transfer, _TypeItem._Select_Hedear, False, "", False)

        End If


        Return _Var_Str
    End Function
End Class
