''' <summary>
''' Defines an untyped DataTable for post-linked records and builds the matching column list for a
''' query that joins sources aliased Tb72 and Tb40. The constructor calls BuildTable once, so a new
''' instance already has its name and six String columns. The shared _GetSqlCommand returns only the
''' comma-separated column list, so the caller supplies SELECT, FROM and both aliases. The enum
''' value chooses between plain aliasing and passing each column through
''' _GetString_DecryptByPassPhrase. InfoTable is a separate field holder that nothing here fills.
''' </summary>
Public Class ClsTBSakhtiKarPostView
    Inherits DataTable
    Public Const _TablesName As String = "TB_FogholadeSakhtiKarPostView"

    Public Sub New()
        Call BuildTable()
    End Sub
    Public Sub BuildTable()
        Me.TableName = _TablesName
        ' Columns added by name alone are String columns, so numeric values arrive here as text.
        Me.Columns.Add("ID_TBSakhtiKarPost")
        Me.Columns.Add("ID_TbPost")
        Me.Columns.Add("Value_TbSakhtiKarPost")
        Me.Columns.Add("Type_TbSakhtiKarPost")
        Me.Columns.Add("Code_TbPost")
        Me.Columns.Add("Name_TbPost")
    End Sub
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql As String = String.Empty
        ' An enum value that matches neither case leaves _Sql empty, and the caller gets an empty
        ' string back.
        Select Case _Var_Type_Value_Return_Select

            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The first column is written raw in both branches. Each later item is appended
                ' with a leading comma, so the result reads like "Tb72.Col880 as
                ' ID_TBSakhtiKarPost,<item>,<item>" with no trailing comma.
                _Sql = "Tb72.Col880 as ID_TBSakhtiKarPost"
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb72.Col882", "Value_TbSakhtiKarPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb72.Col881", "ID_TbPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb72.Col883", "DateStart_TbSakhtiKarPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb72.Col884", "DateEnd_TbSakhtiKarPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb72.Col2159", "Type_TbSakhtiKarPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb40.Col397", "Code_TbPost", _TypeItem._Select_Hedear, False, "", False)
                _Sql &= "," & _GetString_DecryptByPassPhrase("Tb40.Col396", "Name_TbPost", _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql = "Tb72.Col880 as ID_TBSakhtiKarPost"
                _Sql &= ",Tb72.Col882 as Value_TbSakhtiKarPost"
                _Sql &= ",Tb72.Col881 as ID_TbPost"
                _Sql &= ",Tb72.Col883 as DateStart_TbSakhtiKarPost"
                _Sql &= ",Tb72.Col884 as DateEnd_TbSakhtiKarPost"
                _Sql &= ",Tb72.Col2159 as Type_TbSakhtiKarPost"
                _Sql &= ",Tb40.Col397 as Code_TbPost"
                _Sql &= ",Tb40.Col396 as Name_TbPost"

        End Select

        Return _Sql
    End Function

    Public Class InfoTable
        Public _ID_TBSakhtiKarPost As Long = 0
        Public _ID_TbPost As Long = 0
        Public _Value_TbSakhtiKarPost As Long = 0
        Public _DateStart As Long = 0
        Public _DateEnd As Long = 0
        Public _Type_TbSakhtiKarPost As Long = 0
        ''' <summary>
        ''' Starts at -1 rather than 0, unlike the other numeric fields.
        ''' </summary>
        Public _CodePost As Long = -1
        Public _NamePost As String = String.Empty

    End Class

End Class
