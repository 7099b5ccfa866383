''' <summary>
''' Defines table Tb111 as a DataTable with an auto-numbered key and code, text and Prov columns;
''' Prov is held as a 64-bit number rather than text. Shared helpers translate between the logical
''' column names, the physical Col names, display captions and length limits. GetSqlCommand
''' assembles the comma-separated column lists that insert and select statements need, choosing the
''' form from ClsGlobal._Type_Value_Return. Instances depend only on the constructor, and the
''' helpers need no instance.
''' </summary>
Public Class ClsTbXUNITSData
    Inherits DataTable

    Public Sub New()
        ' Columns and key exist as soon as the object is constructed; calling the public
        ' BuildTable again would try to add duplicate column names and throw.
        BuildTable()
    End Sub

#Region "Tb111 : Tb_XUNITS"

    ''' <summary>
    ''' Set as the DataTable name and used as the prefix of every qualified column in GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb111"

    Public Const _ID_TbXUNITS As String = "ID_TbXUNITS"
    Public Const _Code_TbXUNITS As String = "Code_TbXUNITS"
    Public Const _Text_TbXUNITS As String = "Text_TbXUNITS"
    Public Const _Prov_TbXUNITS As String = "Prov_TbXUNITS"

    ''' <summary>
    ''' Physical names for SQL; each corresponds to the logical constant with the same suffix.
    ''' </summary>
    Public Const _Col_ID_TbXUNITS As String = "Col2107"
    Public Const _Col_Code_TbXUNITS As String = "Col2108"
    Public Const _Col_Text_TbXUNITS As String = "Col2109"
    Public Const _Col_Prov_TbXUNITS As String = "Col2110"


    ''' <summary>
    ''' Holds one row's values; Code defaults to -1 here but to 0 in the DataTable, while Prov
    ''' defaults to 0 in both.
    ''' </summary>
    Public Class InfoTable

        Public _ID_TbXUNITS As Long = 0
        Public _Code_TbXUNITS As Long = -1
        Public _Text_TbXUNITS As String = String.Empty
        Public _Prov_TbXUNITS As Long = 0

    End Class


    Public Sub BuildTable()


        Me.TableName = _TablesName

        '#####################################
        Dim Column As New DataColumn(_ID_TbXUNITS, GetType(Long))
        ' With seed 1 and step 1, the first added row gets ID 1 and later ones count up, keeping
        ' the primary key unique.
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = 1
        Column.AutoIncrementStep = 1
        Columns.Add(Column)
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXUNITS)}
        '#############################################
        Column = New DataColumn(_Code_TbXUNITS, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)
        '#############################################
        Column = New DataColumn(_Text_TbXUNITS, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)
        '#############################################
        Column = New DataColumn(_Prov_TbXUNITS, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)
    End Sub

    ''' <summary>
    ''' Only logical names match; an unknown name exits the Select with no Return, so the function
    ''' yields Integer's default, 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXUNITS
                Return 18
            Case _Code_TbXUNITS
                Return 18
            Case _Text_TbXUNITS
                Return -1
            Case _Prov_TbXUNITS
                Return 18

        End Select
    End Function

    ''' <summary>
    ''' Normalises and lowercases the input once, then checks column names, then captions, then
    ''' suffix-free short names; the first match wins, and no match gives String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXUNITS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXUNITS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXUNITS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Prov_TbXUNITS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("استان")

            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXUNITS
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbXUNITS
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Text_TbXUNITS
            Case ClsGlobal._FixFarsi_Hokm("استان")
                Return _Prov_TbXUNITS

            ' Removing _TbXUNITS and lowercasing gives code, text and prov as the accepted short
            ' forms; ID_TbXUNITS has no short form.
            Case _Code_TbXUNITS.Replace("_TbXUNITS", "").ToLower
                Return _Code_TbXUNITS
            Case _Text_TbXUNITS.Replace("_TbXUNITS", "").ToLower
                Return _Text_TbXUNITS
            Case _Prov_TbXUNITS.Replace("_TbXUNITS", "").ToLower
                Return _Prov_TbXUNITS

        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Converts a logical name to its physical one, e.g. Prov_TbXUNITS to Col2110; anything else
    ''' gives String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXUNITS
                Return _Col_ID_TbXUNITS
            Case _Code_TbXUNITS
                Return _Col_Code_TbXUNITS
            Case _Text_TbXUNITS
                Return _Col_Text_TbXUNITS
            Case _Prov_TbXUNITS
                Return _Col_Prov_TbXUNITS

        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds only the column portion of a statement, separated by " , "; enum values without a
    ''' case return String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Dim _Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' The ID is omitted, so both insert requests yield Col2108 , Col2109 , Col2110 in that
            ' order.
            Case ClsGlobal._Type_Value_Return._Insert_Header, _
                    ClsGlobal._Type_Value_Return._insert_Value

                _Sql &= _Col_Code_TbXUNITS & " , "
                _Sql &= _Col_Text_TbXUNITS & " , "
                _Sql &= _Col_Prov_TbXUNITS

            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXUNITS, _Code_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXUNITS, _Text_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Prov_TbXUNITS, _Prov_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            ' Lists the logical names of all four columns, unqualified and in the order BuildTable
            ' added them.
            Case ClsGlobal._Type_Value_Return._Select_Header

                _Sql &= _ID_TbXUNITS & " , "
                _Sql &= _Code_TbXUNITS & " , "
                _Sql &= _Text_TbXUNITS & " , "
                _Sql &= _Prov_TbXUNITS

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                ' Qualifies the logical names with Tb111, unlike the Select_Source cases below,
                ' which qualify the Col names.
                _Sql &= _TablesName & "." & _ID_TbXUNITS & " as " & _ID_TbXUNITS & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXUNITS, _Code_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXUNITS, _Text_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Prov_TbXUNITS, _Prov_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Sql &= _TablesName & "." & _Col_ID_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Prov_TbXUNITS

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Renaming each physical column to its logical name, e.g. Tb111.Col2110 as
                ' Prov_TbXUNITS, makes the result column names match this DataTable's.
                _Sql &= _TablesName & "." & _Col_ID_TbXUNITS & " as " & _ID_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Code_TbXUNITS & " as " & _Code_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Text_TbXUNITS & " as " & _Text_TbXUNITS & " , "
                _Sql &= _TablesName & "." & _Col_Prov_TbXUNITS & " as " & _Prov_TbXUNITS


            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' The ID is aliased plainly; the three data columns go through
                ' ClsGlobal._GetString_DecryptByPassPhrase with qualified Col names.
                _Sql &= _TablesName & "." & _Col_ID_TbXUNITS & " as " & _ID_TbXUNITS & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXUNITS, _Code_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXUNITS, _Text_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Prov_TbXUNITS, _Prov_TbXUNITS, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Sql

    End Function

#End Region


End Class
