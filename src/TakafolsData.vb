''' <summary>
''' Describes the Takafols table in three forms: a DataTable of 21 columns built at construction, a
''' select list from GetSqlCommand, and InfoTable, a holder for one row. BuildTable takes the column
''' names from the constants, and GetSqlCommand lists the same columns in the same order. Unlike the
''' other columns, NationalCode is converted inside the select list itself. InfoTable keeps every
''' field as String, like the columns, and has no update flags.
''' </summary>
Public Class TakafolsData

#Region "Declare"
    Inherits DataTable
    ''' <summary>
    ''' Prefixes every select-list entry except NationalCode, which names Takafols literally, so a
    ''' rename of this constant must also change that entry.
    ''' </summary>
    Public Const TablesName As String = "Takafols"
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _NationalCode As String = "NationalCode"
    Public Const _Name As String = "Name"
    Public Const _LastName As String = "LastName"
    Public Const _RelationShip As String = "RelationShip"
    Public Const _Gender As String = "Gender"
    Public Const _IdNo As String = "IdNo"
    Public Const _BirthDate As String = "BirthDate"
    Public Const _MarriageStatus As String = "MarriageStatus"
    Public Const _OccupationState As String = "OccupationState"
    Public Const _InsuranceNo As String = "InsuranceNo"
    Public Const _DeadAlive As String = "DeadAlive"
    Public Const _Lawful As String = "Lawful"
    Public Const _IssuePlace As String = "IssuePlace"
    Public Const _FatherName As String = "FatherName"
    Public Const _BankBranchCode As String = "BankBranchCode"
    Public Const _AccountNo As String = "AccountNo"
    Public Const _ActionDate As String = "ActionDate"
    Public Const _HashCode As String = "HashCode"
    Public Const _SendDate As String = "SendDate"
#End Region

    ''' <summary>
    ''' Builds the columns at construction, so a new instance is ready for rows with no further
    ''' call.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Adds 21 columns by name only, so each holds String values. A second call on the same
    ''' instance throws, because the names are already taken.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = TablesName
        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_Serial)
        Me.Columns.Add(_NationalCode)
        Me.Columns.Add(_Name)
        Me.Columns.Add(_LastName)
        Me.Columns.Add(_RelationShip)
        Me.Columns.Add(_Gender)
        Me.Columns.Add(_IdNo)
        Me.Columns.Add(_BirthDate)
        Me.Columns.Add(_MarriageStatus)
        Me.Columns.Add(_OccupationState)
        Me.Columns.Add(_InsuranceNo)
        Me.Columns.Add(_DeadAlive)
        Me.Columns.Add(_Lawful)
        Me.Columns.Add(_IssuePlace)
        Me.Columns.Add(_FatherName)
        Me.Columns.Add(_BankBranchCode)
        Me.Columns.Add(_AccountNo)
        Me.Columns.Add(_ActionDate)
        Me.Columns.Add(_HashCode)
        Me.Columns.Add(_SendDate)
    End Sub


    ''' <summary>
    ''' Builds the comma-separated list in BuildTable order with no trailing comma, e.g.
    ''' "Takafols.EmpID,Takafols.Serial, convert(...) as NationalCode,...,Takafols.SendDate".
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        GetSqlCommand = String.Empty
        GetSqlCommand &= TablesName & ".EmpID,"
        GetSqlCommand &= TablesName & ".Serial,"
        ' NationalCode is converted with the SQL convert function to nvarchar(18) and aliased back
        ' to NationalCode, so a caller reading the result by name still finds the column. The
        ' leading space is harmless after the preceding comma.
        GetSqlCommand &= " convert(nvarchar(18),Takafols.NationalCode) as NationalCode,"
        GetSqlCommand &= TablesName & ".Name,"
        GetSqlCommand &= TablesName & ".LastName,"
        GetSqlCommand &= TablesName & ".RelationShip,"
        GetSqlCommand &= TablesName & ".Gender,"
        GetSqlCommand &= TablesName & ".IdNo,"
        GetSqlCommand &= TablesName & ".BirthDate,"
        GetSqlCommand &= TablesName & ".MarriageStatus,"
        GetSqlCommand &= TablesName & ".OccupationState,"
        GetSqlCommand &= TablesName & ".InsuranceNo,"
        GetSqlCommand &= TablesName & ".DeadAlive,"
        GetSqlCommand &= TablesName & ".Lawful,"
        GetSqlCommand &= TablesName & ".IssuePlace,"
        GetSqlCommand &= TablesName & ".FatherName,"
        GetSqlCommand &= TablesName & ".BankBranchCode,"
        GetSqlCommand &= TablesName & ".AccountNo,"
        GetSqlCommand &= TablesName & ".ActionDate,"
        GetSqlCommand &= TablesName & ".HashCode,"
        GetSqlCommand &= TablesName & ".SendDate"
    End Function

#Region "Infrastructure"

    ''' <summary>
    ''' All 21 fields are String and default to empty, so an unset field and a stored empty value
    ''' look the same. EmpID and Serial are String here too, unlike the Long fields in the other
    ''' tables' InfoTable classes.
    ''' </summary>
    Public Class InfoTable

        ' Declare Variable
        Public _EmpID As String = String.Empty
        Public _Serial As String = String.Empty
        Public _NationalCode As String = String.Empty
        Public _Name As String = String.Empty
        Public _LastName As String = String.Empty
        Public _RelationShip As String = String.Empty
        Public _Gender As String = String.Empty
        Public _IdNo As String = String.Empty
        Public _BirthDate As String = String.Empty
        Public _MarriageStatus As String = String.Empty
        Public _OccupationState As String = String.Empty
        Public _InsuranceNo As String = String.Empty
        Public _DeadAlive As String = String.Empty
        Public _Lawful As String = String.Empty
        Public _IssuePlace As String = String.Empty
        Public _FatherName As String = String.Empty
        Public _BankBranchCode As String = String.Empty
        Public _AccountNo As String = String.Empty
        Public _ActionDate As String = String.Empty
        Public _HashCode As String = String.Empty
        Public _SendDate As String = String.Empty

    End Class

#End Region

End Class
