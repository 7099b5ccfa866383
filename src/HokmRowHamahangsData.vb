' Describes the HokmRowHamahangs table, whose caption and physical column names are identical, as
' a String-column DataTable and offers shared helpers for SQL column lists, column lookup and
' length limits. The constructor builds the columns through BuildTable; InfoTable holds one row as
' Long fields.
#Region "Imports"

Imports System.Data

#End Region

Public Class HokmRowHamahangsData
    Inherits DataTable

#Region "Constant Variables"
    Public Const _TablesName As String = "HokmRowHamahangs"
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _CodePayID As String = "CodePayID"
    Public Const _IssueDate As String = "IssueDate"
    Public Const _FirstPayment As String = "FirstPayment"
    Public Const _SecondPayment As String = "SecondPayment"
    Public Const _HashCode As String = "HashCode"

    Public Const _Col_EmpID As String = "EmpID"
    Public Const _Col_Serial As String = "Serial"
    Public Const _Col_CodePayID As String = "CodePayID"
    Public Const _Col_IssueDate As String = "IssueDate"
    Public Const _Col_FirstPayment As String = "FirstPayment"
    Public Const _Col_SecondPayment As String = "SecondPayment"
    Public Const _Col_HashCode As String = "HashCode"
#End Region

#Region "Constructors"

    ''' <summary>
    ''' All setup is delegated to BuildTable, so a new instance already has its name and seven
    ''' columns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        BuildTable()
    End Sub

#End Region

#Region "Functions And Subs"
    ''' <summary>
    ''' Sets the table name and adds seven String columns; it has no access modifier, so it is
    ''' Public, and calling it again on the same instance makes Columns.Add throw because the names
    ''' already exist.
    ''' </summary>
    Sub BuildTable()

        Me.TableName = _TablesName

        Me.Columns.Add(_EmpID)
        Me.Columns.Add(_Serial)
        Me.Columns.Add(_CodePayID)
        Me.Columns.Add(_IssueDate)
        Me.Columns.Add(_FirstPayment)
        Me.Columns.Add(_SecondPayment)
        Me.Columns.Add(_HashCode)

    End Sub

    ''' <summary>
    ''' Returns 10 for IssueDate, FirstPayment, SecondPayment and HashCode.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _IssueDate
                Return 10
            Case _FirstPayment
                Return 10
            Case _SecondPayment
                Return 10
            Case _HashCode
                Return 10

        End Select
        ' Nothing converts to 0 for an Integer result, so EmpID, Serial, CodePayID and any unknown
        ' name all give 0.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the name unchanged when it is one of the seven columns (exact, case-sensitive match)
    ''' and String.Empty otherwise, so it works as a membership check.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _EmpID
                Return _EmpID
            Case _Serial
                Return _Serial
            Case _CodePayID
                Return _CodePayID
            Case _IssueDate
                Return _IssueDate
            Case _FirstPayment
                Return _FirstPayment
            Case _SecondPayment
                Return _SecondPayment
            Case _HashCode
                Return _HashCode
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Each column is qualified with the table name and aliased to the same name, e.g.
    ''' "HokmRowHamahangs.EmpID as EmpID", with no comma after the last item.
    ''' </summary>
    Public Shared Function GetSqlCommand() As String
        Dim _S As String = String.Empty
        _S += _TablesName + "." + _EmpID + " as " + _EmpID + ","
        _S += _TablesName + "." + _Serial + " as " + _Serial + ","
        _S += _TablesName + "." + _CodePayID + " as " + _CodePayID + ","
        _S += _TablesName + "." + _IssueDate + " as " + _IssueDate + ","
        _S += _TablesName + "." + _FirstPayment + " as " + _FirstPayment + ","
        _S += _TablesName + "." + _SecondPayment + " as " + _SecondPayment + ","
        _S += _TablesName + "." + _HashCode + " as " + _HashCode
        Return _S
    End Function

#End Region

#Region "Class InfoTable"
    ''' <summary>
    ''' Every field, IssueDate included, is a Long starting at 0, while the matching DataTable
    ''' columns are String.
    ''' </summary>
    Public Class InfoTable

        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _CodePayID As Long = 0
        Public _IssueDate As Long = 0
        Public _FirstPayment As Long = 0
        Public _SecondPayment As Long = 0
        Public _HashCode As Long = 0


    End Class
#End Region

End Class
