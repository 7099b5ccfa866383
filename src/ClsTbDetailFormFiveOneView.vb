''' <summary>
''' Defines an in-memory table for detail records of form five-one and the SQL column list used to
''' fill it. The constructor builds typed columns whose names come from public string constants, so
''' callers can address columns without literal strings. The shared _GetSqlCommand returns either
''' plain column names or names qualified by the aliases Tb76, Tb22 and Domain, with a computed row
''' sum, for the same record. The nested InfoTable carries one record's values together with
''' per-field update flags.
''' </summary>
Public Class ClsTbDetailFormFiveOneView
    Inherits DataTable

#Region " Constructor "
    ''' <summary>
    ''' Calling BuildTable here gives each instance its schema before use; calling it again on the
    ''' same instance would make Columns.Add throw a DuplicateNameException.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
#End Region

#Region " Build Structure Of Table "
    Public Const _TablesName As String = "TbDetailFormFiveOneView"
    Public Const _ID_TbDetailFormFiveOne As String = "ID_TbDetailFormFiveOne"
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _DtRegister_TbDetailFormFiveOne As String = "DtRegister_TbDetailFormFiveOne"
    Public Const _ID_TbUser_TbDetailFormFiveOne As String = "ID_TbUser_TbDetailFormFiveOne"
    Public Const _TimeRegister_TbDetailFormFiveOne As String = "TimeRegister_TbDetailFormFiveOne"
    Public Const _Code_TbDetailFormFiveOne As String = "Code_TbDetailFormFiveOne"
    Public Const _FiCurrentMonth_TbDetailFormFiveOne As String = "FiCurrentMonth_TbDetailFormFiveOne"
    Public Const _FiLastMonth_TbDetailFormFiveOne As String = "FiLastMonth_TbDetailFormFiveOne"
    Public Const _FiLastYear_TbDetailFormFiveOne As String = "FiLastYear_TbDetailFormFiveOne"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbDetailFormFiveOne_Transfer As String = "ID_TbDetailFormFiveOne_Transfer"
    Public Const _Month_TbDetailFormFiveOne As String = "Month_TbDetailFormFiveOne"
    Public Const _Year_TbDetailFormFiveOne As String = "Year_TbDetailFormFiveOne"
    Public Const _Name_TbDetailFormFiveOne As String = "Name_TbDetailFormFiveOne"
    Public Const _SumCurrentRow_TbDetailFormFiveOne As String = "SumCurrentRow_TbDetailFormFiveOne"

    ''' <summary>
    ''' These names belong to the person fields selected through alias Tb22 in _GetSqlCommand;
    ''' BuildTable adds no columns for them.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"
    Public Const _ShMostakhdem As String = "ShMostakhdem"

    ''' <summary>
    ''' Sets the table name and adds the 15 columns in a fixed order; register date and time are
    ''' kept as strings, not date types.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        Dim _Column As DataColumn

        ' The record id is the only Int64 column without a default, so a row added locally holds
        ' DBNull here until a value is assigned, while every other Int64 column starts at 0.
        _Column = New DataColumn(_ID_TbDetailFormFiveOne, GetType(Int64))
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_DtRegister_TbDetailFormFiveOne, GetType(String))
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_ID_TbUser_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_TimeRegister_TbDetailFormFiveOne, GetType(String))
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_Code_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_FiCurrentMonth_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_FiLastMonth_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_FiLastYear_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_ID_TbPrs, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_ID_TbDetailFormFiveOne_Transfer, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_Month_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        _Column = New DataColumn(_Year_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
        ' Defaults to an empty string; in the qualified SQL this column is filled from
        ' Domain.Name_Domain rather than from a stored detail field.
        _Column = New DataColumn(_Name_TbDetailFormFiveOne, GetType(String))
        _Column.DefaultValue = ""
        Me.Columns.Add(_Column)
        ' No Expression is set, so this column is not recalculated when the three amount columns
        ' change in memory; its value comes from the SQL sum or stays 0 for locally added rows.
        _Column = New DataColumn(_SumCurrentRow_TbDetailFormFiveOne, GetType(Int64))
        _Column.DefaultValue = 0
        Me.Columns.Add(_Column)
    End Sub

#End Region

#Region " Sql Command "
    ''' <summary>
    ''' Builds only a comma-separated column list, with no SELECT or FROM; any table name other than
    ''' the two cases returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_TableName As String, Optional _Var_Header As Boolean = False) As String
        Dim _Sql As String = String.Empty
        Select Case _Var_TableName
            Case _TablesName
                ' The plain list leaves out ID_TbDetailFormFiveOne, ID_TbHeaderFormFiveOne and the
                ' computed row sum that the qualified list includes.
                If _Var_Header = True Then
                    _Sql = _Sql & "DtRegister_TbDetailFormFiveOne,"
                    _Sql = _Sql & "ID_TbUser_TbDetailFormFiveOne,"
                    _Sql = _Sql & "TimeRegister_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Code_TbDetailFormFiveOne,"
                    _Sql = _Sql & "FiCurrentMonth_TbDetailFormFiveOne,"
                    _Sql = _Sql & "FiLastMonth_TbDetailFormFiveOne,"
                    _Sql = _Sql & "FiLastYear_TbDetailFormFiveOne,"
                    _Sql = _Sql & "ID_TbPrs,"
                    _Sql = _Sql & "ID_TbDetailFormFiveOne_Transfer,"
                    _Sql = _Sql & "Month_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Year_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Name_TbDetailFormFiveOne,"

                    _Sql = _Sql & "ID_TbPrs,"
                    _Sql = _Sql & "Code,"
                    _Sql = _Sql & "Name,"
                    _Sql = _Sql & "Family,"
                    _Sql = _Sql & "NFather,"
                    _Sql = _Sql & "CMeli,"
                    _Sql = _Sql & "ShMostakhdem,"
                    _Sql = _Sql & "ShSh,"
                    ' The last entry is appended through the _MSodor constant and, unlike the
                    ' entries before it, has no trailing comma, which keeps the list syntactically
                    ' complete.
                    _Sql = _Sql & _MSodor
                Else
                    _Sql = _Sql & "Tb76.ID_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.ID_TbHeaderFormFiveOne,"
                    _Sql = _Sql & "Tb76.DtRegister_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.ID_TbUser_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.TimeRegister_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.Code_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.FiCurrentMonth_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.FiLastMonth_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.FiLastYear_TbDetailFormFiveOne,"
                    ' Each amount is wrapped in coalesce so one null amount does not make the
                    ' whole sum null; for amounts 100, NULL and 25 the row sum is 125.
                    _Sql = _Sql & "coalesce( Tb76.FiCurrentMonth_TbDetailFormFiveOne , 0 ) + "
                    _Sql = _Sql & "coalesce( Tb76.FiLastMonth_TbDetailFormFiveOne , 0 ) + "
                    _Sql = _Sql & "coalesce( Tb76.FiLastYear_TbDetailFormFiveOne , 0 )  as SumCurrentRow_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.ID_TbPrs,"
                    _Sql = _Sql & "Tb76.ID_TbDetailFormFiveOne_Transfer,"
                    _Sql = _Sql & "Tb76.Month_TbDetailFormFiveOne,"
                    _Sql = _Sql & "Tb76.Year_TbDetailFormFiveOne,"
                    ' Aliasing the domain name as Name_TbDetailFormFiveOne lets it fill the Name
                    ' column built in BuildTable.
                    _Sql = _Sql & "Domain.Name_Domain as Name_TbDetailFormFiveOne,"

                    _Sql = _Sql & "Tb22.ID_TbPrs,"
                    _Sql = _Sql & "Tb22.Code,"
                    _Sql = _Sql & "Tb22.Name,"
                    _Sql = _Sql & "Tb22.Family,"
                    _Sql = _Sql & "Tb22.NFather,"
                    _Sql = _Sql & "Tb22.CMeli,"
                    _Sql = _Sql & "Tb22.ShMostakhdem,"
                    _Sql = _Sql & "Tb22.ShSh,"
                    _Sql = _Sql & "Tb22.MSodor"
                End If
            ' For "Tb76" the text comes from ClsTbDetailFormFiveOneData in its select-header mode,
            ' and the _Var_Header argument is not consulted.
            Case "Tb76"
                _Sql = ClsTbDetailFormFiveOneData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase)
        End Select
        Return _Sql
    End Function
#End Region
    ''' <summary>
    ''' Holds one record as public fields starting at 0 or an empty string; it has no fields for the
    ''' name or the row sum, which exist only in query results.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbDetailFormFiveOne As Int64 = 0
        Public _ID_TbHeaderFormFiveOne As Int64 = 0
        Public _DtRegister_TbDetailFormFiveOne As String = String.Empty
        Public _ID_TbUser_TbDetailFormFiveOne As Int64 = 0
        Public _TimeRegister_TbDetailFormFiveOne As String = String.Empty
        Public _Code_TbDetailFormFiveOne As Int64 = 0
        Public _FiCurrentMonth_TbDetailFormFiveOne As Int64 = 0
        Public _FiLastMonth_TbDetailFormFiveOne As Int64 = 0
        Public _FiLastYear_TbDetailFormFiveOne As Int64 = 0
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbDetailFormFiveOne_Transfer As Int64 = 0
        Public _Month_TbDetailFormFiveOne As Int64 = 0
        Public _Year_TbDetailFormFiveOne As Int64 = 0

        ''' <summary>
        ''' Update flags exist only for the nine editable fields and all start as _No; the ids
        ''' ID_TbDetailFormFiveOne, ID_TbHeaderFormFiveOne, ID_TbPrs and the code have no flag.
        ''' </summary>
        Public _Update_DtRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbUser_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TimeRegister_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiCurrentMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastMonth_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_FiLastYear_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbDetailFormFiveOne_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Year_TbDetailFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
End Class
