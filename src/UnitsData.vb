' Describes three database tables as DataTable subclasses, with one class per table. In each
' class, string constants hold the table and column names, and these names drive both the
' in-memory schema and the SQL text. The constructor adds one column per name. A shared method
' joins the same names into a comma-separated column list that callers can place after SELECT, in
' the same order as the DataTable columns. A nested InfoTable class carries one record's values as
' public fields whose names match the constants. No database call is made in this file. Callers
' run the SQL and fill the rows themselves.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
''' <summary>
''' Schema and column-list builder for the Units table. Its 31 name constants, its DataTable columns
''' and both GetSqlCommand variants all list the columns in the same order.
''' </summary>
Public Class UnitsData
    Inherits DataTable
    ''' <summary>
    ''' The columns exist as soon as the object is created, so callers can add rows or fill it right
    ''' away without further setup.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BuildTable()
    End Sub

    ''' <summary>
    ''' Unlike the other two classes, this class never assigns the table-name constant to TableName.
    ''' The constant is only used to qualify column names in GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Units"
    Public Const _UnitCode As String = "UnitCode"
    Public Const _Description As String = "Description"
    Public Const _RegionCode As String = "RegionCode"
    Public Const _BreakCode As String = "BreakCode"
    Public Const _GenderUnitType As String = "GenderUnitType"
    Public Const _LocationType As String = "LocationType"
    Public Const _WeatherDegree As String = "WeatherDegree"
    Public Const _PrivationDegree As String = "PrivationDegree"
    Public Const _IsWarArea As String = "IsWarArea"
    Public Const _IsBorder As String = "IsBorder"
    Public Const _VillageDegree As String = "VillageDegree"
    Public Const _PrivationJazbDegree As String = "PrivationJazbDegree"
    Public Const _IsFreeZone As String = "IsFreeZone"
    Public Const _LocationDegree As String = "LocationDegree"
    Public Const _GovLocationCode As String = "GovLocationCode"
    Public Const _ShiftType As String = "ShiftType"
    Public Const _PrivationDegreeNew As String = "PrivationDegreeNew"
    Public Const _UnitType As String = "UnitType"
    Public Const _OfficeCode As String = "OfficeCode"
    Public Const _StablishDate As String = "StablishDate"
    Public Const _Address As String = "Address"
    Public Const _PostageCode As String = "PostageCode"
    Public Const _TelephoneNum As String = "TelephoneNum"
    Public Const _FaxNum As String = "FaxNum"
    Public Const _Email As String = "Email"
    Public Const _WebSite As String = "WebSite"
    Public Const _DeadDate As String = "DeadDate"
    Public Const _BankBranchCode As String = "BankBranchCode"
    Public Const _BankBranchName As String = "BankBranchName"
    Public Const _HashCode As String = "HashCode"
    Public Const _TKcityCode As String = "TKcityCode"
    ''' <summary>
    ''' Columns.Add with only a name creates a String-typed column, so every value in this table is
    ''' held as text, including dates and flags. A second call on the same instance would try to
    ''' re-add existing names, and DataColumnCollection rejects duplicate names with an exception.
    ''' </summary>
    Public Sub BuildTable()
        Columns.Add(_UnitCode)
        Columns.Add(_Description)
        Columns.Add(_RegionCode)
        Columns.Add(_BreakCode)
        Columns.Add(_GenderUnitType)
        Columns.Add(_LocationType)
        Columns.Add(_WeatherDegree)
        Columns.Add(_PrivationDegree)
        Columns.Add(_IsWarArea)
        Columns.Add(_IsBorder)
        Columns.Add(_VillageDegree)
        Columns.Add(_PrivationJazbDegree)
        Columns.Add(_IsFreeZone)
        Columns.Add(_LocationDegree)
        Columns.Add(_GovLocationCode)
        Columns.Add(_ShiftType)
        Columns.Add(_PrivationDegreeNew)
        Columns.Add(_UnitType)
        Columns.Add(_OfficeCode)
        Columns.Add(_StablishDate)
        Columns.Add(_Address)
        Columns.Add(_PostageCode)
        Columns.Add(_TelephoneNum)
        Columns.Add(_FaxNum)
        Columns.Add(_Email)
        Columns.Add(_WebSite)
        Columns.Add(_DeadDate)
        Columns.Add(_BankBranchCode)
        Columns.Add(_BankBranchName)
        Columns.Add(_HashCode)
        Columns.Add(_TKcityCode)
    End Sub
    ''' <summary>
    ''' Selector 0 returns table-qualified names and selector 1 returns bare names. Any other value
    ''' matches no Case and returns an empty string, which would leave an empty column list in a
    ''' SELECT.
    ''' </summary>
    Public Shared Function GetSqlCommand(Optional _Var_Select As Integer = 0) As String
        Dim _SQL_Command As String = String.Empty
        Select Case _Var_Select
            ' Qualified form for queries that join Units with other tables. The result starts
            ' "Units.UnitCode,Units.Description,Units.RegionCode," and ends with
            ' "Units.TKcityCode".
            Case 0
                _SQL_Command += _TablesName & "." & _UnitCode & ","
                _SQL_Command += _TablesName & "." & _Description & ","
                _SQL_Command += _TablesName & "." & _RegionCode & ","
                _SQL_Command += _TablesName & "." & _BreakCode & ","
                _SQL_Command += _TablesName & "." & _GenderUnitType & ","
                _SQL_Command += _TablesName & "." & _LocationType & ","
                _SQL_Command += _TablesName & "." & _WeatherDegree & ","
                _SQL_Command += _TablesName & "." & _PrivationDegree & ","
                _SQL_Command += _TablesName & "." & _IsWarArea & ","
                _SQL_Command += _TablesName & "." & _IsBorder & ","
                _SQL_Command += _TablesName & "." & _VillageDegree & ","
                _SQL_Command += _TablesName & "." & _PrivationJazbDegree & ","
                _SQL_Command += _TablesName & "." & _IsFreeZone & ","
                _SQL_Command += _TablesName & "." & _LocationDegree & ","
                _SQL_Command += _TablesName & "." & _GovLocationCode & ","
                _SQL_Command += _TablesName & "." & _ShiftType & ","
                _SQL_Command += _TablesName & "." & _PrivationDegreeNew & ","
                _SQL_Command += _TablesName & "." & _UnitType & ","
                _SQL_Command += _TablesName & "." & _OfficeCode & ","
                _SQL_Command += _TablesName & "." & _StablishDate & ","
                _SQL_Command += _TablesName & "." & _Address & ","
                _SQL_Command += _TablesName & "." & _PostageCode & ","
                _SQL_Command += _TablesName & "." & _TelephoneNum & ","
                _SQL_Command += _TablesName & "." & _FaxNum & ","
                _SQL_Command += _TablesName & "." & _Email & ","
                _SQL_Command += _TablesName & "." & _WebSite & ","
                _SQL_Command += _TablesName & "." & _DeadDate & ","
                _SQL_Command += _TablesName & "." & _BankBranchCode & ","
                _SQL_Command += _TablesName & "." & _BankBranchName & ","
                _SQL_Command += _TablesName & "." & _HashCode & ","
                ' The last column gets no trailing comma, so the list can be followed directly by
                ' " FROM ...".
                _SQL_Command += _TablesName & "." & _TKcityCode
            ' Bare form, such as "UnitCode,Description,...,TKcityCode". It is only unambiguous
            ' when no other table in the query has a column with the same name.
            Case 1
                _SQL_Command += _UnitCode & ","
                _SQL_Command += _Description & ","
                _SQL_Command += _RegionCode & ","
                _SQL_Command += _BreakCode & ","
                _SQL_Command += _GenderUnitType & ","
                _SQL_Command += _LocationType & ","
                _SQL_Command += _WeatherDegree & ","
                _SQL_Command += _PrivationDegree & ","
                _SQL_Command += _IsWarArea & ","
                _SQL_Command += _IsBorder & ","
                _SQL_Command += _VillageDegree & ","
                _SQL_Command += _PrivationJazbDegree & ","
                _SQL_Command += _IsFreeZone & ","
                _SQL_Command += _LocationDegree & ","
                _SQL_Command += _GovLocationCode & ","
                _SQL_Command += _ShiftType & ","
                _SQL_Command += _PrivationDegreeNew & ","
                _SQL_Command += _UnitType & ","
                _SQL_Command += _OfficeCode & ","
                _SQL_Command += _StablishDate & ","
                _SQL_Command += _Address & ","
                _SQL_Command += _PostageCode & ","
                _SQL_Command += _TelephoneNum & ","
                _SQL_Command += _FaxNum & ","
                _SQL_Command += _Email & ","
                _SQL_Command += _WebSite & ","
                _SQL_Command += _DeadDate & ","
                _SQL_Command += _BankBranchCode & ","
                _SQL_Command += _BankBranchName & ","
                _SQL_Command += _HashCode & ","
                _SQL_Command += _TKcityCode
        End Select
        ' The string is rebuilt on every call by repeated concatenation. Nothing is cached between
        ' calls.
        Return _SQL_Command
    End Function
    ''' <summary>
    ''' Holds one Units record as plain string fields, all starting as empty strings rather than
    ''' Nothing. A field that was never set therefore reads as "" instead of raising a null
    ''' reference.
    ''' </summary>
    Public Class InfoTable
        Public Sub New()
        End Sub

        Public _UnitCode As String = String.Empty
        Public _Description As String = String.Empty
        Public _RegionCode As String = String.Empty
        Public _BreakCode As String = String.Empty
        Public _GenderUnitType As String = String.Empty
        Public _LocationType As String = String.Empty
        Public _WeatherDegree As String = String.Empty
        Public _PrivationDegree As String = String.Empty
        Public _IsWarArea As String = String.Empty
        Public _IsBorder As String = String.Empty
        Public _VillageDegree As String = String.Empty
        Public _PrivationJazbDegree As String = String.Empty
        Public _IsFreeZone As String = String.Empty
        Public _LocationDegree As String = String.Empty
        Public _GovLocationCode As String = String.Empty
        Public _ShiftType As String = String.Empty
        Public _PrivationDegreeNew As String = String.Empty
        Public _UnitType As String = String.Empty
        Public _OfficeCode As String = String.Empty
        Public _StablishDate As String = String.Empty
        Public _Address As String = String.Empty
        Public _PostageCode As String = String.Empty
        Public _TelephoneNum As String = String.Empty
        Public _FaxNum As String = String.Empty
        Public _Email As String = String.Empty
        Public _WebSite As String = String.Empty
        Public _DeadDate As String = String.Empty
        Public _BankBranchCode As String = String.Empty
        Public _BankBranchName As String = String.Empty
        Public _HashCode As String = String.Empty
        Public _TKcityCode As String = String.Empty
    End Class
End Class
''' <summary>
''' Schema and column-list builder for the Tb_Eblagh table, following the same pattern as UnitsData.
''' Here the table name is also applied to the DataTable.
''' </summary>
Public Class ClsEblaghData
    Inherits DataTable
    ''' <summary>
    ''' These constants name both the DataTable columns and the database columns used in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb_Eblagh"
    Public Const _Code As String = "Code"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _DtStart As String = "DtStart"
    Public Const _Maghta As String = "Maghta"
    Public Const _PostGhabl As String = "PostGhabl"
    Public Const _PostJadid As String = "PostJadid"
    Public Const _StatusGhabl As String = "StatusGhabl"
    Public Const _StatusJadid As String = "StatusJadid"
    Public Const _ID_TbEblagh As String = "ID_TbEblagh"
    Public Const _ID_TbPrs As String = "ID_TbPrs"

    ''' <summary>
    ''' The _Col_ constants hold exactly the same strings as the unprefixed constants above, so
    ''' either set refers to the same column.
    ''' </summary>
    Public Const _Col_Code As String = "Code"
    Public Const _Col_DtSodor As String = "DtSodor"
    Public Const _Col_DtStart As String = "DtStart"
    Public Const _Col_Maghta As String = "Maghta"
    Public Const _Col_PostGhabl As String = "PostGhabl"
    Public Const _Col_PostJadid As String = "PostJadid"
    Public Const _Col_StatusGhabl As String = "StatusGhabl"
    Public Const _Col_StatusJadid As String = "StatusJadid"
    Public Const _Col_ID_TbEblagh As String = "ID_TbEblagh"
    Public Const _Col_ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Building the schema in the constructor guarantees that each instance has its name and all
    ''' ten columns before any rows are added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BuildTable()
    End Sub

    Public Sub _BuildTable()
        ' Setting TableName lets the table be identified by "Tb_Eblagh" when it is placed in a
        ' DataSet.
        Me.TableName = _TablesName

        Me.Columns.Add(_Code)
        Me.Columns.Add(_DtSodor)
        Me.Columns.Add(_DtStart)
        Me.Columns.Add(_Maghta)
        Me.Columns.Add(_PostGhabl)
        Me.Columns.Add(_PostJadid)
        Me.Columns.Add(_StatusGhabl)
        Me.Columns.Add(_StatusJadid)
        Me.Columns.Add(_ID_TbEblagh)
        Me.Columns.Add(_ID_TbPrs)
    End Sub
    ''' <summary>
    ''' Each column is qualified with the table name and aliased back to its bare name. The result
    ''' set therefore has the same unqualified column names as this DataTable, even in a joined
    ''' query.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _SQL_Command As String = String.Empty

        ' The complete result reads "Tb_Eblagh.Code as Code,Tb_Eblagh.DtSodor as
        ' DtSodor,...,Tb_Eblagh.ID_TbPrs as ID_TbPrs", with no trailing comma after the last
        ' alias.
        _SQL_Command += _TablesName & "." & _Code & " as " & "Code,"
        _SQL_Command += _TablesName & "." & _DtSodor & " as " & "DtSodor,"
        _SQL_Command += _TablesName & "." & _DtStart & " as " & "DtStart,"
        _SQL_Command += _TablesName & "." & _Maghta & " as " & "Maghta,"
        _SQL_Command += _TablesName & "." & _PostGhabl & " as " & "PostGhabl,"
        _SQL_Command += _TablesName & "." & _PostJadid & " as " & "PostJadid,"
        _SQL_Command += _TablesName & "." & _StatusGhabl & " as " & "StatusGhabl,"
        _SQL_Command += _TablesName & "." & _StatusJadid & " as " & "StatusJadid,"
        _SQL_Command += _TablesName & "." & _ID_TbEblagh & " as " & "ID_TbEblagh,"
        _SQL_Command += _TablesName & "." & _ID_TbPrs & " as " & "ID_TbPrs"

        Return _SQL_Command
    End Function
    ''' <summary>
    ''' One Tb_Eblagh record, with text fields defaulting to "" and the two identifiers defaulting
    ''' to 0.
    ''' </summary>
    Public Class InfoTable

        Public Sub New()
        End Sub
        Public _Code As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _DtStart As String = String.Empty
        Public _Maghta As String = String.Empty
        Public _PostGhabl As String = String.Empty
        Public _PostJadid As String = String.Empty
        Public _StatusGhabl As String = String.Empty
        Public _StatusJadid As String = String.Empty
        ''' <summary>
        ''' The identifier fields are Long here, but the matching DataTable columns are String.
        ''' Moving a value between an InfoTable and a DataRow therefore needs a conversion.
        ''' </summary>
        Public _ID_TbEblagh As Long = 0
        Public _ID_TbPrs As Long = 0
    End Class
End Class
''' <summary>
''' Schema and column-list builder for the TbEnteghal table, with fifteen columns. It follows the
''' same constructor and TableName steps as ClsEblaghData.
''' </summary>
Public Class ClsEnteghalData
    Inherits DataTable
    Public Const _TablesName As String = "TbEnteghal"
    Public Const _Code As String = "Code"
    ''' <summary>
    ''' Both the constant value and the column name keep this lower-case spelling. SQL Server name
    ''' matching depends on collation, but DataTable column lookups here match on the exact string.
    ''' </summary>
    Public Const _maghta_m As String = "maghta_m"
    Public Const _Post_m As String = "Post_m"
    Public Const _Post As String = "Post"
    Public Const _Maghta As String = "Maghta"
    Public Const _Reshte_m As String = "Reshte_m"
    Public Const _Reshte As String = "Reshte"
    Public Const _State_Enteghal As String = "State_Enteghal"
    Public Const _Type_Enteghal As String = "Type_Enteghal"
    Public Const _ostan_m As String = "ostan_m"
    Public Const _shahr_m As String = "shahr_m"
    Public Const _ostan_o As String = "ostan_o"
    Public Const _shahr_o As String = "shahr_o"
    Public Const _ID_TbEnteghal As String = "ID_TbEnteghal"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Sub New()
        MyBase.New()
        Me._BuildTable()
    End Sub

    Public Sub _BuildTable()
        ' TableName is assigned before the columns are added, the same order as in ClsEblaghData.
        Me.TableName = _TablesName

        Me.Columns.Add(_Code)
        Me.Columns.Add(_maghta_m)
        Me.Columns.Add(_Post_m)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_Maghta)
        Me.Columns.Add(_Reshte_m)
        Me.Columns.Add(_Reshte)
        Me.Columns.Add(_State_Enteghal)
        Me.Columns.Add(_Type_Enteghal)
        Me.Columns.Add(_ostan_m)
        Me.Columns.Add(_shahr_m)
        Me.Columns.Add(_ostan_o)
        Me.Columns.Add(_shahr_o)
        Me.Columns.Add(_ID_TbEnteghal)
        Me.Columns.Add(_ID_TbPrs)
    End Sub
    ''' <summary>
    ''' Unlike ClsEblaghData._GetSqlCommand, these names are neither qualified nor aliased, as in
    ''' "Code,maghta_m,...,ID_TbPrs". Code and ID_TbPrs also exist in Tb_Eblagh, so a query joining
    ''' both tables would need qualified names for those two columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _SQL_Command As String = String.Empty

        _SQL_Command += _Code & ","
        _SQL_Command += _maghta_m & ","
        _SQL_Command += _Post_m & ","
        _SQL_Command += _Post & ","
        _SQL_Command += _Maghta & ","
        _SQL_Command += _Reshte_m & ","
        _SQL_Command += _Reshte & ","
        _SQL_Command += _State_Enteghal & ","
        _SQL_Command += _Type_Enteghal & ","
        _SQL_Command += _ostan_m & ","
        _SQL_Command += _shahr_m & ","
        _SQL_Command += _ostan_o & ","
        _SQL_Command += _shahr_o & ","
        _SQL_Command += _ID_TbEnteghal & ","
        _SQL_Command += _ID_TbPrs

        Return _SQL_Command
    End Function
    ''' <summary>
    ''' One TbEnteghal record, with string fields starting as "" so no field is Nothing before it is
    ''' assigned.
    ''' </summary>
    Public Class InfoTable

        Public Sub New()
        End Sub
        Public _Code As String = String.Empty
        Public _maghta_m As String = String.Empty
        Public _Post_m As String = String.Empty
        Public _Post As String = String.Empty
        Public _Maghta As String = String.Empty
        Public _Reshte_m As String = String.Empty
        Public _Reshte As String = String.Empty
        Public _State_Enteghal As String = String.Empty
        Public _Type_Enteghal As String = String.Empty
        Public _ostan_m As String = String.Empty
        Public _shahr_m As String = String.Empty
        Public _ostan_o As String = String.Empty
        Public _shahr_o As String = String.Empty
        ''' <summary>
        ''' Like the Eblagh record, both identifiers are Long with a default of 0, while the
        ''' DataTable stores them as strings. A value of 0 cannot be told apart from an identifier
        ''' that was never set.
        ''' </summary>
        Public _ID_TbEnteghal As Long = 0
        Public _ID_TbPrs As Long = 0
    End Class
End Class
