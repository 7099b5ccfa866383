' Three DataTable subclasses tie readable column names to the numbered physical tables and columns
' in the database. Each constructor builds in-memory columns named with the readable names.
' _GetSqlCommand emits "table.physical as readable" pairs, so query results fill columns with
' those same names. The first two classes also map a readable name back to its physical column
' through _AddColumns. The nested info classes carry one row's values; the first two also hold
' markers typed ClsGlobal._Updated, which start at _No.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX

Public Class ClsTbSnDabirkhaneData
    Inherits DataTable
#Region " Table "
    ''' <summary>
    ''' Physical table name, used as the prefix of every column in _GetSqlCommand; the readable
    ''' names below double as DataTable column names and SQL aliases.
    ''' </summary>
    Public Const _TablesName As String = "Tb61"
    Public Const _Sn As String = "Sn"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _sal As String = "sal"
    Public Const _DtRegister As String = "DtRegister"
    Public Const _ID_TbSnDabirkhane As String = "ID_TbSnDabirkhane"

    ''' <summary>
    ''' Each _Col_ value is the stored column behind the readable constant with the same suffix;
    ''' _AddColumns and _GetSqlCommand must agree with these pairs.
    ''' </summary>
    Public Const _Col_Sn As String = "Col669"
    Public Const _Col_DtSodor As String = "Col670"
    Public Const _Col_sal As String = "Col671"
    Public Const _Col_DtRegister As String = "Col672"
    Public Const _Col_ID_TbSnDabirkhane As String = "Col673"

#End Region

#Region " MetHod "

    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so dates and numbers arrive as text.
    ''' Calling this again on the same instance throws, because the constructor has already added
    ''' these names.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName

        Columns.Add(_Sn)
        Columns.Add(_DtSodor)
        Columns.Add(_sal)
        Columns.Add(_DtRegister)
        Columns.Add(_ID_TbSnDabirkhane)

    End Sub

    ''' <summary>
    ''' Matching is exact and case-sensitive: "sal" gives "Col671", but "Sal" or an unknown name
    ''' falls through to Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case ClsTbSnDabirkhaneData._Sn
                Return ClsTbSnDabirkhaneData._Col_Sn
            Case ClsTbSnDabirkhaneData._sal
                Return ClsTbSnDabirkhaneData._Col_sal
            Case ClsTbSnDabirkhaneData._DtRegister
                Return ClsTbSnDabirkhaneData._Col_DtRegister
            Case ClsTbSnDabirkhaneData._ID_TbSnDabirkhane
                Return ClsTbSnDabirkhaneData._Col_ID_TbSnDabirkhane
            Case ClsTbSnDabirkhaneData._DtSodor
                Return ClsTbSnDabirkhaneData._Col_DtSodor
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Yields "Tb61.Col669 as Sn,Tb61.Col671 as sal,..." with no trailing comma; the caller
    ''' supplies SELECT and FROM. The order differs from _BuildTable, which is harmless because the
    ''' aliases match columns by name.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty

        str &= _TablesName & "." & _Col_Sn & " as " & _Sn & ","
        str &= _TablesName & "." & _Col_sal & " as " & _sal & ","
        str &= _TablesName & "." & _Col_DtRegister & " as " & _DtRegister & ","
        str &= _TablesName & "." & _Col_ID_TbSnDabirkhane & " as " & _ID_TbSnDabirkhane & ","
        str &= _TablesName & "." & _Col_DtSodor & " as " & _DtSodor

        Return str
    End Function

#End Region


#Region " Info Table "

    ''' <summary>
    ''' Defaults are zero or empty. No _Update_ marker exists for the ID field.
    ''' </summary>
    Public Class infoTable
        Public _Sn As Long = 0
        Public _sal As Long = 0
        Public _DtSodor As String = String.Empty
        Public _DtRegister As String = String.Empty
        Public _ID_TbSnDabirkhane As Long = 0

        Public _Selection As Selection = Selection.None

        Public _Update_Sn As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_sal As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtRegister As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
#End Region

#Region " Enum "
    Public Enum Selection
        [None]
        LastSn
    End Enum
#End Region

End Class

''' <summary>
''' Same pattern for table Tb66, plus a lookup from ClsGlobal._TablesName values to other physical
''' table names.
''' </summary>
Public Class ClsTbTablesReportData

    Inherits DataTable

    Public Const _TablesName As String = "Tb66"
    Public Const _CodeTables As String = "CodeTables"
    Public Const _Id_TbHdrReport As String = "Id_TbHdrReport"
    Public Const _Id_TbTablesReport As String = "Id_TbTablesReport"
    ''' <summary>
    ''' The readable name itself starts with an underscore, so the DataTable column and the SQL
    ''' alias are both "_Index".
    ''' </summary>
    Public Const _Index As String = "_Index"
    Public Const _Type As String = "Type"

    Public Const _Col_CodeTables As String = "Col728"
    Public Const _Col_Id_TbTablesReport As String = "Col729"
    Public Const _Col_Id_TbHdrReport As String = "Col730"
    Public Const _Col_Index As String = "Col731"
    Public Const _Col_Type As String = "Col732"

    Public Sub New()
        _BuildTable()
    End Sub

    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodeTables)
        Columns.Add(_Index)
        Columns.Add(_Id_TbTablesReport)
        Columns.Add(_Id_TbHdrReport)
        Columns.Add(_Type)
    End Sub
    ''' <summary>
    ''' Trims and lowercases before comparing, so " CodeTables " still gives "Col728", unlike the
    ''' case-sensitive lookup in ClsTbSnDabirkhaneData. A Nothing argument throws at Trim.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim
        Dim _str As String = _Var_Str.ToLower
        Select Case _str
            Case _Index.ToLower
                Return _Col_Index
            Case _CodeTables.ToLower
                Return _Col_CodeTables
            Case _Type.ToLower
                Return _Col_Type
            Case _Id_TbHdrReport.ToLower
                Return _Col_Id_TbHdrReport
            Case _Id_TbTablesReport.ToLower
                Return _Col_Id_TbTablesReport

        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Enum values not listed here return Nothing, so callers must handle a missing table name.
    ''' </summary>
    Public Shared Function GetString_TablesName(ByVal _Var_TablesName As ClsGlobal._TablesName) As String
        Select Case _Var_TablesName
            Case ClsGlobal._TablesName.DetailBedehiKosor
                Return "Tb42"
            Case ClsGlobal._TablesName.HeaderBedehiKosor
                Return "Tb32"
            Case ClsGlobal._TablesName.HokmBaz
                Return "Tb21"
            Case ClsGlobal._TablesName.Prs
                Return "Tb22"
            Case ClsGlobal._TablesName.TablesFour
                Return "Tb26"
            Case ClsGlobal._TablesName.TablesOne
                Return "Tb23"
            Case ClsGlobal._TablesName.TablesThree
                Return "Tb25"
            Case ClsGlobal._TablesName.TablesTwo
                Return "Tb24"
            Case ClsGlobal._TablesName.Vares
                Return "Tb27"
        End Select

        Return Nothing

    End Function

    ''' <summary>
    ''' Produces "Tb66.Col731 as _Index,Tb66.Col728 as CodeTables,..." ending without a comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str &= _TablesName & "." & _Col_Index & " as " & _Index & ","
        str &= _TablesName & "." & _Col_CodeTables & " as " & _CodeTables & ","
        str &= _TablesName & "." & _Col_Id_TbHdrReport & " as " & _Id_TbHdrReport & ","
        str &= _TablesName & "." & _Col_Id_TbTablesReport & " as " & _Id_TbTablesReport & ","
        str &= _TablesName & "." & _Col_Type & " as " & _Type
        Return str
    End Function

    ''' <summary>
    ''' _Sorted has no column in _BuildTable or _GetSqlCommand, so it and its marker live only in
    ''' this object.
    ''' </summary>
    Public Class InfoTable

        Public _CodeTables As Long = 0
        Public _Index As Long = 0
        Public _Id_TbTablesReport As Long = 0
        Public _Id_TbHdrReport As Long = 0
        Public _Sorted As Boolean = False
        Public _Type As Integer = 0

        Public _Update_CodeTables As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Index As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sorted As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class


End Class

''' <summary>
''' Maps table Tb43 (three columns) the same way, with no name lookup.
''' </summary>
Public Class ClsTbTadrisData
    Inherits DataTable

#Region " Table "

    Public Const _TablesName As String = "Tb43"

    Public Const _CodeTadris As String = "CodeTadris"
    Public Const _NameTadris As String = "NameTadris"
    Public Const _ID_TbTadris As String = "ID_TbTadris"

    Public Const _Col_CodeTadris As String = "Col409"
    Public Const _Col_NameTadris As String = "Col410"
    Public Const _Col_ID_TbTadris As String = "Col411"

#End Region

#Region " MetHod "

    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' The ID column is added first here, and _GetSqlCommand lists it first as well.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_ID_TbTadris)
        Columns.Add(_CodeTadris)
        Columns.Add(_NameTadris)
    End Sub

    ''' <summary>
    ''' Produces "Tb43.Col411 as ID_TbTadris,Tb43.Col409 as CodeTadris,Tb43.Col410 as NameTadris".
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty

        str &= _TablesName & "." & _Col_ID_TbTadris & " as " & _ID_TbTadris & ","
        str &= _TablesName & "." & _Col_CodeTadris & " as " & _CodeTadris & ","
        str &= _TablesName & "." & _Col_NameTadris & " as " & _NameTadris

        Return str
    End Function

#End Region


#Region " Info Table "

    ''' <summary>
    ''' A plain holder of one row's values with no update markers.
    ''' </summary>
    Public Class InfoTable
        Public _CodeTadris As Long = 0
        Public _NameTadris As String = String.Empty
        Public _ID_TbTadris As Long = 0
    End Class

#End Region

End Class
