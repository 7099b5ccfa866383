''' <summary>
''' Describes one database table in two naming layers. Logical names such as ID_TbInsurance name the
''' in-memory DataTable columns and the result aliases, while the storage names Col006 to Col015
''' name the columns of the physical table Tb01. The constructor builds the ten Int64 columns,
''' Get_ColumnName translates a logical name into its storage name, and GetSqlCommand assembles
''' comma-separated column lists in either layer, plain, aliased or passed through
''' _GetString_DecryptByPassPhrase. InfoTable carries one row's values plus per-field change flags.
''' The column order in BuildTable is repeated by every select list, so adding or moving a column
''' means changing all of them together.
''' </summary>
Public Class ClsTbInsuranceData
    Inherits DataTable
    ''' <summary>
    ''' Serves both as the DataTable's TableName and as the qualifier in every generated column
    ''' reference, e.g. "Tb01.Col006".
    ''' </summary>
    Public Const _TablesName As String = "Tb01"
    Public Const _ID_TbInsurance As String = "ID_TbInsurance"
    Public Const _ID_Log_TbInsurance As String = "ID_Log_TbInsurance"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Primary_TbInsurance As String = "Primary_TbInsurance"
    Public Const _One_TbInsurance As String = "One_TbInsurance"
    Public Const _Two_TbInsurance As String = "Two_TbInsurance"
    Public Const _Three_TbInsurance As String = "Three_TbInsurance"
    Public Const _DtModified_TbInsurance As String = "DtModified_TbInsurance"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbInsurance_Transfer As String = "ID_TbInsurance_Transfer"

    ''' <summary>
    ''' Each storage name pairs with the logical constant of the same suffix, e.g. _ID_TbPrs with
    ''' Col008; Get_ColumnName and the _Select_Source cases depend on this one-to-one pairing.
    ''' </summary>
    Public Const _Col_ID_TbInsurance As String = "Col006"
    Public Const _Col_ID_Log_TbInsurance As String = "Col007"
    Public Const _Col_ID_TbPrs As String = "Col008"
    Public Const _Col_Primary_TbInsurance As String = "Col009"
    Public Const _Col_One_TbInsurance As String = "Col010"
    Public Const _Col_Two_TbInsurance As String = "Col011"
    Public Const _Col_Three_TbInsurance As String = "Col012"
    Public Const _Col_DtModified_TbInsurance As String = "Col013"
    Public Const _Col_ID_TbUser As String = "Col014"
    Public Const _Col_ID_TbInsurance_Transfer As String = "Col015"
    ''' <summary>
    ''' BuildTable runs here, so the table already has all its columns right after construction.
    ''' </summary>
    Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds the columns in a fixed order that differs from the order the constants are declared in:
    ''' the transfer ID comes third, which matches the order of the select lists in GetSqlCommand.
    ''' Calling it a second time on the same instance fails, because DataColumnCollection.Add
    ''' rejects a column name that is already present.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName
        '~~~Header~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim dc As DataColumn
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

        dc = New DataColumn(_ID_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_ID_Log_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_ID_TbInsurance_Transfer, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_ID_TbPrs, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_Primary_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_One_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_Two_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_Three_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        ' The modified value is typed Int64 like every other field, so whatever fills it must
        ' supply a number.
        dc = New DataColumn(_DtModified_TbInsurance, GetType(Int64))
        Columns.Add(dc)

        dc = New DataColumn(_ID_TbUser, GetType(Int64))
        Columns.Add(dc)

    End Sub

    ''' <summary>
    ''' Holds one row's values under the logical names; every numeric field starts at 0, so an unset
    ''' field reads as 0.
    ''' </summary>
    Class InfoTable
        Public _ID_TbInsurance As Int64 = 0
        Public _ID_Log_TbInsurance As Int64 = 0
        Public _ID_TbPrs As Int64 = 0
        Public _Primary_TbInsurance As Int64 = 0
        Public _One_TbInsurance As Int64 = 0
        Public _Two_TbInsurance As Int64 = 0
        Public _Three_TbInsurance As Int64 = 0
        Public _DtModified_TbInsurance As Int64 = 0
        Public _ID_TbUser As Int64 = 0
        Public _ID_TbInsurance_Transfer As Int64 = 0

        ''' <summary>
        ''' Only five fields carry an update flag, each starting at _No; the row ID, person ID,
        ''' modified value, user ID and transfer ID have none.
        ''' </summary>
        Public _Update_ID_Log_TbInsurance As _Updated = _Updated._No
        Public _Update_Primary_TbInsurance As _Updated = _Updated._No
        Public _Update_One_TbInsurance As _Updated = _Updated._No
        Public _Update_Two_TbInsurance As _Updated = _Updated._No
        Public _Update_Three_TbInsurance As _Updated = _Updated._No
        Public _Selection As _Selection_Log = _Selection_Log._None

    End Class
    ''' <summary>
    ''' Each of the ten logical names returns 18. Any other name, including a storage name such as
    ''' "Col006", falls through to _Length, which is never assigned and so returns 0.
    ''' </summary>
    Public Shared Function GetMaxLength(_ColumnName As String) As Integer
        Dim _Length As Integer
        Select Case _ColumnName
            Case _ID_TbInsurance : Return 18
            Case _ID_Log_TbInsurance : Return 18
            Case _ID_TbPrs : Return 18
            Case _Primary_TbInsurance : Return 18
            Case _One_TbInsurance : Return 18
            Case _Two_TbInsurance : Return 18
            Case _Three_TbInsurance : Return 18
            Case _DtModified_TbInsurance : Return 18
            Case _ID_TbUser : Return 18
            Case _ID_TbInsurance_Transfer : Return 18
        End Select
        Return _Length
    End Function
    ''' <summary>
    ''' Translates a logical name into its storage name, e.g. "ID_TbPrs" gives "Col008". An unknown
    ''' name, a storage name included, returns String.Empty, so an empty result means there was no
    ''' match.
    ''' </summary>
    Public Shared Function Get_ColumnName(_ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbInsurance : Return _Col_ID_TbInsurance
            Case _ID_Log_TbInsurance : Return _Col_ID_Log_TbInsurance
            Case _ID_TbPrs : Return _Col_ID_TbPrs
            Case _Primary_TbInsurance : Return _Col_Primary_TbInsurance
            Case _One_TbInsurance : Return _Col_One_TbInsurance
            Case _Two_TbInsurance : Return _Col_Two_TbInsurance
            Case _Three_TbInsurance : Return _Col_Three_TbInsurance
            Case _DtModified_TbInsurance : Return _Col_DtModified_TbInsurance
            Case _ID_TbUser : Return _Col_ID_TbUser
            Case _ID_TbInsurance_Transfer : Return _Col_ID_TbInsurance_Transfer
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Returns only a comma-separated column list, with no SELECT, FROM or INSERT keywords around
    ''' it. An enum value that is not handled below returns String.Empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(_Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Str_SqlCommand As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Lists five storage names, starting with the person ID; the row ID, log ID, transfer
            ' ID, modified value and user ID are left out. Every item, the last one included, is
            ' followed by a comma, so the result is "Col008,Col009,Col010,Col011,Col012,".
            Case _Type_Value_Return._Insert_Header
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _Col_ID_TbPrs & ","
                _Str_SqlCommand &= _Col_Primary_TbInsurance & ","
                _Str_SqlCommand &= _Col_One_TbInsurance & ","
                _Str_SqlCommand &= _Col_Two_TbInsurance & ","
                _Str_SqlCommand &= _Col_Three_TbInsurance & ","


            ' Qualifies the logical names with the table name, e.g. "Tb01.ID_TbInsurance", rather
            ' than using the Col storage names; the last item has no trailing comma.
            Case _Type_Value_Return._Select_Header
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _ID_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _ID_Log_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _ID_TbInsurance_Transfer & ","
                _Str_SqlCommand &= _TablesName & "." & _ID_TbPrs & ","
                _Str_SqlCommand &= _TablesName & "." & _Primary_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _One_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Two_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Three_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _DtModified_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _ID_TbUser

            ' Uses the same columns and order as _Select_Header, but each column after the ID goes
            ' through _GetString_DecryptByPassPhrase, which receives the qualified name and the
            ' logical name. Only the ID is emitted bare.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _ID_TbInsurance & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbInsurance, _ID_Log_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbInsurance_Transfer, _ID_TbInsurance_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Primary_TbInsurance, _Primary_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _One_TbInsurance, _One_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Two_TbInsurance, _Two_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Three_TbInsurance, _Three_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _DtModified_TbInsurance, _DtModified_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, _TypeItem._Select_Hedear, False, "", False)

            ' Gives storage names qualified by table without aliases, so the result columns keep
            ' their Col names: "Tb01.Col006,Tb01.Col007,…,Tb01.Col014".
            Case _Type_Value_Return._Select_Source_Without_Caption
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_Log_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbInsurance_Transfer & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbPrs & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Primary_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_One_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Two_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Three_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_DtModified_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbUser


            ' Reads the storage columns and aliases each one to its logical name, e.g.
            ' "Tb01.Col006 as ID_TbInsurance", so the result columns carry the same names as the
            ' columns BuildTable creates.
            Case _Type_Value_Return._Select_Source_By_Caption
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbInsurance & " as " & _ID_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_Log_TbInsurance & " as " & _ID_Log_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbInsurance_Transfer & " as " & _ID_TbInsurance_Transfer & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Primary_TbInsurance & " as " & _Primary_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_One_TbInsurance & " as " & _One_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Two_TbInsurance & " as " & _Two_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Three_TbInsurance & " as " & _Three_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_DtModified_TbInsurance & " as " & _DtModified_TbInsurance & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser

            ' Handles the ID exactly as _Select_Source_By_Caption does. Each of the other nine
            ' storage columns goes through _GetString_DecryptByPassPhrase, which receives the
            ' qualified storage column together with the logical name.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbInsurance & " as " & _ID_TbInsurance & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbInsurance, _ID_Log_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbInsurance_Transfer, _ID_TbInsurance_Transfer, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPrs, _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Primary_TbInsurance, _Primary_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_One_TbInsurance, _One_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Two_TbInsurance, _Two_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Three_TbInsurance, _Three_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtModified_TbInsurance, _DtModified_TbInsurance, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser, _ID_TbUser, _TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Str_SqlCommand
    End Function

End Class
