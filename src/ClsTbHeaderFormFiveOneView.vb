' Defines an in-memory DataTable whose twenty-five columns hold one header record (fifteen
' columns) alongside the fields of a detail record (ten columns), plus a shared SQL helper and a
' plain data holder for the same fields. The constructor calls BuildTable, which names the table
' and adds each column with its type; every Long column gets a default of 0. GetSqlCommand returns
' a comma-separated column list whose qualification and aliasing depend on its two arguments. The
' nested InfoTable carries one public field per value, together with _Updated flags for most
' fields, and its constructor resets all of them.
Imports System.Data

Public Class ClsTbHeaderFormFiveOneView
    Inherits DataTable

    ''' <summary>
    ''' Used both as the DataTable's TableName and as one of the three keys GetSqlCommand recognises
    ''' in its second argument.
    ''' </summary>
    Public Const _TablesName As String = "ClsTbHeaderFormFiveOneView"

    ''' <summary>
    ''' Header column names used by BuildTable. GetSqlCommand repeats most of these names as string
    ''' literals instead of using the constants, so renaming a constant also means editing those
    ''' literals.
    ''' </summary>
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _ID_Log_TbHeaderFormFiveOne As String = "ID_Log_TbHeaderFormFiveOne"
    Public Const _Sn_TbHeaderFormFiveOne As String = "Sn_TbHeaderFormFiveOne"
    Public Const _DtSodor_TbHeaderFormFiveOne As String = "DtSodor_TbHeaderFormFiveOne"
    Public Const _DtRegister_TbHeaderFormFiveOne As String = "DtRegister_TbHeaderFormFiveOne"
    Public Const _ID_TbUser_TbHeaderFormFiveOne As String = "ID_TbUser_TbHeaderFormFiveOne"
    Public Const _TimeRegister_TbHeaderFormFiveOne As String = "TimeRegister_TbHeaderFormFiveOne"
    Public Const _Sum_TbHeaderFormFiveOne As String = "Sum_TbHeaderFormFiveOne"
    Public Const _Status_TbHeaderFormFiveOne As String = "Status_TbHeaderFormFiveOne"
    Public Const _DtStart_TbHeaderFormFiveOne As String = "DtStart_TbHeaderFormFiveOne"
    Public Const _DtEnd_TbHeaderFormFiveOne As String = "DtEnd_TbHeaderFormFiveOne"
    Public Const _Serial_TbHeaderFormFiveOne As String = "Serial_TbHeaderFormFiveOne"
    Public Const _ID_TbRegion As String = "ID_TbRegion"
    Public Const _ID_TbHeaderFormFiveOne_Transfer As String = "ID_TbHeaderFormFiveOne_Transfer"
    Public Const _Type_TbHeaderFormFiveOne As String = "Type_TbHeaderFormFiveOne"


    ''' <summary>
    ''' Detail column names, added to the same table after the header columns, so a single row
    ''' carries both header and detail values.
    ''' </summary>
    Public Const _ID_TbDetailFormFiveOne As String = "ID_TbDetailFormFiveOne"
    Public Const _DtRegister_TbDetailFormFiveOne As String = "DtRegister_TbDetailFormFiveOne"
    Public Const _ID_TbUser_TbDetailFormFiveOne As String = "ID_TbUser_TbDetailFormFiveOne"
    Public Const _TimeRegister_TbDetailFormFiveOne As String = "TimeRegister_TbDetailFormFiveOne"
    Public Const _Code_TbDetailFormFiveOne As String = "Code_TbDetailFormFiveOne"
    Public Const _FiCurrentMonth_TbDetailFormFiveOne As String = "FiCurrentMonth_TbDetailFormFiveOne"
    Public Const _FiLastMonth_TbDetailFormFiveOne As String = "FiLastMonth_TbDetailFormFiveOne"
    Public Const _FiLastYear_TbDetailFormFiveOne As String = "FiLastYear_TbDetailFormFiveOne"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbDetailFormFiveOne_Transfer As String = "ID_TbDetailFormFiveOne_Transfer"


    ''' <summary>
    ''' The table is fully shaped on construction, so callers can add rows or fill it as soon as it
    ''' is created.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Must run only once per instance: a second call would add columns whose names already exist,
    ''' and DataColumnCollection rejects duplicate names with an exception.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName

        Dim Column As DataColumn

        ' Long columns get DefaultValue 0, so a row made with NewRow starts with 0 in them. String
        ' columns have no default and start as DBNull.
        Column = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_Log_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Sn_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_DtSodor_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_DtRegister_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbUser_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_TimeRegister_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_Sum_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Status_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_DtStart_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_DtEnd_TbHeaderFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_Serial_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbRegion, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbHeaderFormFiveOne_Transfer, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_Type_TbHeaderFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)

        ' DefaultValue is set after Add here, but it still takes effect because Column still
        ' points at the same object now held in the collection.
        Column = New DataColumn(_ID_TbDetailFormFiveOne, GetType(Long))
        Columns.Add(Column)
        Column.DefaultValue = 0
        Column = New DataColumn(_DtRegister_TbDetailFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbUser_TbDetailFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_TimeRegister_TbDetailFormFiveOne, GetType(String))
        Columns.Add(Column)
        Column = New DataColumn(_Code_TbDetailFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_FiCurrentMonth_TbDetailFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_FiLastMonth_TbDetailFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_FiLastYear_TbDetailFormFiveOne, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbPrs, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
        Column = New DataColumn(_ID_TbDetailFormFiveOne_Transfer, GetType(Long))
        Column.DefaultValue = 0
        Columns.Add(Column)
    End Sub

    ''' <summary>
    ''' Returns only a fragment, a comma-separated list of column expressions with no SELECT or
    ''' FROM. _string picks the source: the table's own name, the alias Tb73 or the alias Tb76.
    ''' _Only_Header picks plain or Tb-qualified names in the first case, and real column names
    ''' versus Col-numbered columns renamed with "as" in the other two.
    ''' </summary>
    Public Shared Function GetSqlCommand(Optional _Only_Header As Boolean = False, Optional _string As String = "") As String
        Dim _strSQl As String = String.Empty
        ' The match is an exact, case-sensitive string comparison. Any other value, including the
        ' default argument, matches no case, and the method returns String.Empty.
        Select Case _string
            Case _TablesName
                ' Header columns without a table prefix, ending with ID_TbPrs. The list has
                ' sixteen items, the only ones taken from the detail part of the table.
                If (_Only_Header = True) Then
                    _strSQl += "ID_TbHeaderFormFiveOne,"
                    _strSQl += "ID_Log_TbHeaderFormFiveOne,"
                    _strSQl += "Sn_TbHeaderFormFiveOne,"
                    _strSQl += "DtSodor_TbHeaderFormFiveOne,"
                    _strSQl += "DtRegister_TbHeaderFormFiveOne,"
                    _strSQl += "ID_TbUser_TbHeaderFormFiveOne,"
                    _strSQl += "TimeRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Sum_TbHeaderFormFiveOne,"
                    _strSQl += "Status_TbHeaderFormFiveOne,"
                    _strSQl += "DtStart_TbHeaderFormFiveOne,"
                    _strSQl += "DtEnd_TbHeaderFormFiveOne,"
                    _strSQl += "Serial_TbHeaderFormFiveOne,"
                    _strSQl += "ID_TbRegion,"
                    _strSQl += "ID_TbHeaderFormFiveOne_Transfer,"
                    _strSQl += "Type_TbHeaderFormFiveOne,"
                    ' The last item carries no trailing comma, so the returned list ends cleanly.
                    ' Every branch below follows the same rule.
                    _strSQl += _ID_TbPrs
                Else
                    ' Qualifies the header columns with Tb73 and ID_TbPrs with Tb76. The query
                    ' using this list must therefore define both aliases, for example by joining
                    ' the two sources.
                    _strSQl += "Tb73.ID_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_Log_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Sn_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtSodor_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_TbUser_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.TimeRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Sum_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Status_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtStart_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtEnd_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Serial_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_TbRegion,"
                    _strSQl += "Tb73.ID_TbHeaderFormFiveOne_Transfer,"
                    _strSQl += "Tb73.Type_TbHeaderFormFiveOne,"
                    _strSQl += "Tb76.ID_TbPrs"
                End If
            ' For the Tb73 alias, header-only gives the fifteen header columns by their own names.
            ' Otherwise the branch reads Col991 to Col1005 in order and renames each one with "as"
            ' to the matching header column name.
            Case "Tb73"
                If (_Only_Header = True) Then
                    _strSQl += "Tb73.ID_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_Log_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Sn_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtSodor_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_TbUser_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.TimeRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Sum_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Status_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtStart_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.DtEnd_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Serial_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.ID_TbRegion,"
                    _strSQl += "Tb73.ID_TbHeaderFormFiveOne_Transfer,"
                    _strSQl += "Tb73.Type_TbHeaderFormFiveOne"
                Else
                    ' The "as" aliases make the result columns carry the same names as the
                    ' DataTable columns, so a reader that matches by name lines them up with
                    ' BuildTable's schema.
                    _strSQl += "Tb73.Col991 as ID_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col992 as ID_Log_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col993 as Sn_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col994 as DtSodor_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col995 as DtRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col996 as ID_TbUser_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col997 as TimeRegister_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col998 as Sum_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col999 as Status_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col1000 as DtStart_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col1001 as DtEnd_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col1002 as Serial_TbHeaderFormFiveOne,"
                    _strSQl += "Tb73.Col1003 as ID_TbRegion,"
                    _strSQl += "Tb73.Col1004 as ID_TbHeaderFormFiveOne_Transfer,"
                    _strSQl += "Tb73.Col1005 as Type_TbHeaderFormFiveOne"
                End If
            ' Example: GetSqlCommand(True, "Tb76") returns
            ' "Tb76.ID_TbDetailFormFiveOne,Tb76.ID_TbPrs". With False it returns "Tb76.Col1030 as
            ' ID_TbDetailFormFiveOne,Tb76.Col1039 as ID_TbPrs". The remaining detail columns are
            ' never listed by any branch.
            Case "Tb76"
                If (_Only_Header = True) Then
                    _strSQl += "Tb76.ID_TbDetailFormFiveOne,"
                    _strSQl += "Tb76.ID_TbPrs"
                Else
                    _strSQl += "Tb76.Col1030 as ID_TbDetailFormFiveOne,"
                    _strSQl += "Tb76.Col1039 as ID_TbPrs"
                End If
        End Select

        Return _strSQl
    End Function
    ''' <summary>
    ''' A plain holder with public fields, one per table column, used to pass a single record's
    ''' values between code without a DataRow.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbHeaderFormFiveOne As Long
        Public _ID_Log_TbHeaderFormFiveOne As Long
        Public _Sn_TbHeaderFormFiveOne As String
        Public _DtSodor_TbHeaderFormFiveOne As String
        Public _DtRegister_TbHeaderFormFiveOne As String
        Public _ID_TbUser_TbHeaderFormFiveOne As Long
        Public _TimeRegister_TbHeaderFormFiveOne As String
        Public _Sum_TbHeaderFormFiveOne As Long
        Public _Status_TbHeaderFormFiveOne As Long
        Public _DtStart_TbHeaderFormFiveOne As String
        Public _DtEnd_TbHeaderFormFiveOne As String
        Public _Serial_TbHeaderFormFiveOne As Long
        Public _ID_TbRegion As Long
        Public _ID_TbHeaderFormFiveOne_Transfer As Long
        ''' <summary>
        ''' Typed as the enum ClsGlobal._Type_FormFiveOne, while the matching table column is Long,
        ''' so moving values between them needs a conversion.
        ''' </summary>
        Public _Type_TbHeaderFormFiveOne As ClsGlobal._Type_FormFiveOne

        ''' <summary>
        ''' Selection mode taken from ClsTbHeaderFormFiveOneData. The constructor sets it to _None.
        ''' </summary>
        Public _Selection As ClsTbHeaderFormFiveOneData._Selection

        ''' <summary>
        ''' One _Updated flag per header field except _ID_TbHeaderFormFiveOne, which has no paired
        ''' flag.
        ''' </summary>
        Public _Update_ID_Log_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Sn_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_DtSodor_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_DtRegister_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_ID_TbUser_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_TimeRegister_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Sum_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Status_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_DtStart_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_DtEnd_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_Serial_TbHeaderFormFiveOne As ClsGlobal._Updated
        Public _Update_ID_TbRegion As ClsGlobal._Updated
        Public _Update_ID_TbHeaderFormFiveOne_Transfer As ClsGlobal._Updated
        Public _Update_Type_TbHeaderFormFiveOne As ClsGlobal._Updated


        ''' <summary>
        ''' Detail values, mirroring the detail columns that BuildTable adds.
        ''' </summary>
        Public _ID_TbDetailFormFiveOne As Long
        Public _DtRegister_TbDetailFormFiveOne As String
        Public _ID_TbUser_TbDetailFormFiveOne As Long
        Public _TimeRegister_TbDetailFormFiveOne As String
        Public _Code_TbDetailFormFiveOne As Long
        Public _FiCurrentMonth_TbDetailFormFiveOne As Long
        Public _FiLastMonth_TbDetailFormFiveOne As Long
        Public _FiLastYear_TbDetailFormFiveOne As Long
        Public _ID_TbPrs As Long
        Public _ID_TbDetailFormFiveOne_Transfer As Long

        ''' <summary>
        ''' Flags exist for seven of the ten detail fields. _ID_TbDetailFormFiveOne,
        ''' _Code_TbDetailFormFiveOne and _ID_TbPrs have none.
        ''' </summary>
        Public _Update_DtRegister_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_ID_TbUser_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_TimeRegister_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_FiCurrentMonth_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_FiLastMonth_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_FiLastYear_TbDetailFormFiveOne As ClsGlobal._Updated
        Public _Update_ID_TbDetailFormFiveOne_Transfer As ClsGlobal._Updated

        ''' <summary>
        ''' Resets every field to a known starting state: numbers to 0, strings to String.Empty
        ''' rather than Nothing, flags to _No and the selection to _None.
        ''' </summary>
        Public Sub New()
            _ID_TbHeaderFormFiveOne = 0
            _ID_Log_TbHeaderFormFiveOne = 0
            _Sn_TbHeaderFormFiveOne = String.Empty
            _DtSodor_TbHeaderFormFiveOne = String.Empty
            _DtRegister_TbHeaderFormFiveOne = String.Empty
            _ID_TbUser_TbHeaderFormFiveOne = 0
            _TimeRegister_TbHeaderFormFiveOne = String.Empty
            _Sum_TbHeaderFormFiveOne = 0
            _Status_TbHeaderFormFiveOne = 0
            _DtStart_TbHeaderFormFiveOne = String.Empty
            _DtEnd_TbHeaderFormFiveOne = String.Empty
            _Serial_TbHeaderFormFiveOne = 0
            _ID_TbRegion = 0
            _ID_TbHeaderFormFiveOne_Transfer = 0
            ' Assigns the enum its zero value, whichever member that is in
            ' ClsGlobal._Type_FormFiveOne.
            _Type_TbHeaderFormFiveOne = 0

            _Selection = ClsTbHeaderFormFiveOneData._Selection._None
            _Update_ID_Log_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_Sn_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_TimeRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_Sum_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._No
            _Update_ID_TbRegion = ClsGlobal._Updated._No
            _Update_ID_TbHeaderFormFiveOne_Transfer = ClsGlobal._Updated._No
            _Update_Type_TbHeaderFormFiveOne = ClsGlobal._Updated._No


            _ID_TbDetailFormFiveOne = 0
            _DtRegister_TbDetailFormFiveOne = String.Empty
            _ID_TbUser_TbDetailFormFiveOne = 0
            _TimeRegister_TbDetailFormFiveOne = String.Empty
            _Code_TbDetailFormFiveOne = 0
            _FiCurrentMonth_TbDetailFormFiveOne = 0
            _FiLastMonth_TbDetailFormFiveOne = 0
            _FiLastYear_TbDetailFormFiveOne = 0
            _ID_TbPrs = 0
            _ID_TbDetailFormFiveOne_Transfer = 0

            _Update_DtRegister_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_ID_TbUser_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_TimeRegister_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_FiCurrentMonth_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_FiLastMonth_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_FiLastYear_TbDetailFormFiveOne = ClsGlobal._Updated._No
            _Update_ID_TbDetailFormFiveOne_Transfer = ClsGlobal._Updated._No
        End Sub
    End Class

End Class
